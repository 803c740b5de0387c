Public Class FirstItem
    Public x As Integer
End Class
Public Class SecondItem
    Public y As Integer
End Class
Public Class ThirdItem
    Public z As Integer
End Class
Module Module1
    Sub Main()
        Dim data1 As FirstItem
        Dim data2 As SecondItem
        Dim data3 As ThirdItem
        Dim coll As New Collection
        data1 = New FirstItem
        data2 = New SecondItem
        data3 = New ThirdItem
        coll.Add(data1)
        coll.Add(data2)
        coll.Add(data3)
        ' Collection indexes start at 1, and items come back as Object, so these member accesses
        ' are late-bound.
        coll(1).x = 10
        coll(2).y = 10
        coll(3).z = 10
        ' Removing index 2 drops the SecondItem and shifts the ThirdItem down to index 2.
        coll.Remove(2)
    End Sub
End Module

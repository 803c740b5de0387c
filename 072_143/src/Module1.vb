Module Module1
    Sub Main()
        Dim Col As New Collection ' 새 컬렉션 개체 작성
        Dim Cls1 As New ValueHolderX, Cls2 As New ValueHolderY
        Dim Cls3 As New ValueHolderZ
        Col.Add(Cls1) ' 컬렉션 개체에 추가
        Col.Add(Cls2)
        Col.Add(Cls3)
        ' Item is late-bound and 1-based; only ValueHolderX has x, so other items would throw.
        Col.Item(1).x = 10 ' 1번째 항목에 상수 대입
    End Sub
End Module

Public Class ValueHolderX
    Public x As Integer
End Class

Public Class ValueHolderY
    Public y As Integer
End Class

Public Class ValueHolderZ
    Public z As Integer
End Class

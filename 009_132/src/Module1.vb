Public Class Rectangle
    Private intX As Integer
    ''' <summary>
    ''' CInt rounds fractions with halves going to even, so 2.5 is stored as 2; non-numeric
    ''' values throw.
    ''' </summary>
    Public Property x() As Object
        Get
            ' 예제 13-2에서는 숫자를 가지고 있는 객체를 반환한다.
            Return intX
        End Get
        Set(ByVal Value As Object)
            ' 숫자를 가지고 있거나 숫자로 변환할 수 있는 객체를 넘겨 받아야 한다.
            intX = CInt(Value)
        End Set
    End Property
End Class

Module Module1
    Sub Main()
        Dim r As New Rectangle
        Dim a As Integer

        ' 숫자를 전달할 수도 있고
        r.x = 10

        ' 숫자 10을 가지고 있는 객체를 반환 받지만
        ' 숫자로 변환 될 수 있는 다른 객체를 반환할 수도 있다.
        a = CInt(r.x)
        Console.Write(a)
    End Sub

End Module

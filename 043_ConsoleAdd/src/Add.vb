''' <summary>
''' Holds two integers set through the Object-typed properties a and b, which convert assigned
''' values to Integer; c returns their sum, throwing OverflowException if it exceeds the Integer
''' range.
''' </summary>
Public Class Add

    Private intA As Integer
    Private intB As Integer


    Public Property a() As Object
        Get
            Return intA
        End Get
        Set(ByVal Value As Object)
            intA = Value
        End Set
    End Property


    Public Property b() As Object
        Get
            Return intB
        End Get
        Set(ByVal Value As Object)
            intB = Value
        End Set
    End Property

    Public Function c() As Object
        Return intA + intB
    End Function

End Class

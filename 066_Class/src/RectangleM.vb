''' <summary>
''' Rectangle stores two coordinate pairs in public integer fields and also exposes them through
''' untyped properties. RecNewRo overrides Rotate only to delegate to the base version, and RecV2
''' declares its own four-argument Draw.
''' </summary>
Public Class Rectangle
    ''' <summary>
    ''' The fields are public, so callers can bypass the properties; both routes read and write the
    ''' same storage.
    ''' </summary>
    Public intX, intY, intX1, intY1 As Integer


    Property x()
        Get
            Return intX
        End Get
        Set(ByVal x)
            intX = x
        End Set
    End Property

    Property y()
        Get
            Return intY
        End Get
        Set(ByVal y)
            intY = y
        End Set
    End Property


    Property X1()
        Get
            Return intX1
        End Get
        Set(ByVal x)
            intX1 = x
        End Set
    End Property

    Property Y1()
        Get
            Return intY1
        End Get
        Set(ByVal y)
            intY1 = y
        End Set
    End Property

    Sub Draw()
    End Sub
    ''' <summary>
    ''' Marked Overridable so that subclasses such as RecNewRo can replace it.
    ''' </summary>
    Public Overridable Sub Rotate()

    End Sub
End Class

Public Class RecNewRo
    Inherits Rectangle
    Public Overrides Sub Rotate()
        MyBase.Rotate()
    End Sub
End Class

Public Class RecV2
    Inherits Rectangle
    Sub Draw(ByVal x As Integer, ByVal y As Integer, ByVal X1 As Integer, ByVal Y1 As Integer)

    End Sub
End Class

Module Module1
    <STAThread()> _
    Sub Main()

    End Sub
End Module

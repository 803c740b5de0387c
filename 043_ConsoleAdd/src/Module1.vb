''' <summary>
''' Sets a to 1 and b to 2 on an Add instance, then prints "a+b=3".
''' </summary>
Module Module1

    Sub Main()
        Dim ad As New Add

        ad.a = 1
        ad.b = 2

        Console.WriteLine("a+b=" & ad.c())
    End Sub

End Module

''' <summary>
''' Runs each built console part with empty input and expects its exact standard output; Parts.Run
''' also requires exit code zero.
''' </summary>
Public Class ConsoleTests
    <Theory>
    <InlineData("009_132", "10")>
    <InlineData("043_ConsoleAdd", "a+b=3" & vbLf)>
    <InlineData("066_Class", "")>
    <InlineData("072_143", "")>
    <InlineData("099_144", "")>
    Public Sub PrintsWhatItsCodeSays(ByVal part As String, ByVal output As String)
        Assert.Equal(output, Parts.Run(part, ""))
    End Sub
End Class

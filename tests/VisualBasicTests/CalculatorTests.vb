Imports System.Text.RegularExpressions

''' <summary>
''' Serves the 104_calculator part through Parts.Web, which starts ./run and waits until
''' calculator.aspx answers; as a class fixture, one server is shared by the tests of
''' CalculatorTests.
''' </summary>
Public Class CalculatorHost
    Inherits Parts.Web
    Public Sub New()
        MyBase.New("104_calculator", "calculator.aspx")
    End Sub
End Class

Public Class CalculatorTests
    Implements IClassFixture(Of CalculatorHost)
    Private ReadOnly web As CalculatorHost

    Public Sub New(ByVal web As CalculatorHost)
        Me.web = web
    End Sub

    <Theory>
    <InlineData("calculator.aspx", "btnAdd", "9")>
    <InlineData("calculator.aspx", "btnSubtract", "5")>
    <InlineData("calculator.aspx", "btnMultiply", "14")>
    <InlineData("calculator.aspx", "btnDivide", "3.5")>
    <InlineData("webform1.aspx", "btnAdd", "9")>
    <InlineData("webform1.aspx", "btnSubtract", "5")>
    <InlineData("webform1.aspx", "btnMultiply", "14")>
    <InlineData("webform1.aspx", "btnDivide", "3.5")>
    Public Sub ButtonPutsTheResultOfTwoNumbers(ByVal page As String, ByVal button As String, ByVal result As String)
        ' With 7 and 2 the four buttons must give 9, 5, 14 and 3.5 on both pages, so a division
        ' that dropped the fraction would show 3 and fail.
        Assert.Equal(result, Press(page, "7", "2", button))
    End Sub

    <Theory>
    <InlineData("calculator.aspx", "", "2")>
    <InlineData("webform1.aspx", "7", "abc")>
    Public Sub BlankOrNonNumericValueAsksForNumbers(ByVal page As String, ByVal value1 As String, ByVal value2 As String)
        ' The first row leaves the first value blank and the second puts letters in the second
        ' value; both must show the message instead of a number.
        Assert.Equal("숫자를 입력하세요", Press(page, value1, value2, "btnAdd"))
    End Sub

    ''' <summary>Posts the two values with one button pressed and returns what txtResult then shows.</summary>
    Private Function Press(ByVal page As String, ByVal value1 As String, ByVal value2 As String, ByVal button As String) As String
        ' Hidden fields whose names begin with two underscores are scraped from a fresh GET and
        ' escaped, so the form posted back carries the page's own state.
        Dim state = From m In Regex.Matches(web.Get(page), "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""").Cast(Of Match)()
                    Select m.Groups(1).Value & "=" & Uri.EscapeDataString(m.Groups(2).Value)
        ' The two values are appended unescaped, so they must be plain text such as digits;
        ' sending the button's name with any value makes the page act as if it were pressed.
        Dim html = web.Post(page, String.Join("&", state) & "&txtValue1=" & value1 & "&txtValue2=" & value2 & "&" & button & "=x")
        ' The pattern expects value before name in the txtResult tag; in any other attribute order
        ' the group is empty and "" comes back.
        Return Regex.Match(html, "value=""([^""]*)"" name=""txtResult""").Groups(1).Value
    End Function
End Class

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.web.UI.HtmlControls

''' <summary>
''' Same four operations as WebForm1, with its own handlers. A change to one page does not carry
''' over to the other.
''' </summary>
Public Class Calculator
    Inherits System.Web.UI.Page
    Protected WithEvents Label1 As System.Web.UI.WebControls.Label
    Protected WithEvents txtValue1 As System.Web.UI.WebControls.TextBox

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub
    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
	'CODEGEN: This method call is required by the Web Form Designer
	'Do not modify it using the code editor.
	InitializeComponent()
    End Sub

#End Region

    Protected WithEvents btnDivide As System.Web.UI.WebControls.Button
    Protected WithEvents btnMultiply As System.Web.UI.WebControls.Button
    Protected WithEvents txtResult As System.Web.UI.WebControls.TextBox
    Protected WithEvents btnSubtract As System.Web.UI.WebControls.Button
    Protected WithEvents btnAdd As System.Web.UI.WebControls.Button
    Protected WithEvents txtValue2 As System.Web.UI.WebControls.TextBox

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
	'Put user code to initialize the page here

    End Sub

    ''' <summary>
    ''' Assigning the Integer to Text compiles only with Option Strict Off. A blank or
    ''' non-numeric value asks for numbers in txtResult.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
	If IsNumeric(txtValue1.Text) AndAlso IsNumeric(txtValue2.Text) Then
	    txtResult.Text = CInt(txtValue1.Text) + CInt(txtValue2.Text)
	Else
	    txtResult.Text = "숫자를 입력하세요"
	End If
    End Sub

    Private Sub btnSubtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubtract.Click
	If IsNumeric(txtValue1.Text) AndAlso IsNumeric(txtValue2.Text) Then
	    txtResult.Text = CInt(txtValue1.Text) - CInt(txtValue2.Text)
	Else
	    txtResult.Text = "숫자를 입력하세요"
	End If
    End Sub

    ''' <summary>
    ''' Unlike the other buttons, this yields a Double. 1 / 3 shows a long decimal and 0 / 0
    ''' gives NaN.
    ''' </summary>
    Private Sub btnDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDivide.Click
	If IsNumeric(txtValue1.Text) AndAlso IsNumeric(txtValue2.Text) Then
	    txtResult.Text = CInt(txtValue1.Text) / CInt(txtValue2.Text)
	Else
	    txtResult.Text = "숫자를 입력하세요"
	End If
    End Sub

    ''' <summary>
    ''' With default overflow checks, 50000 * 50000 exceeds the Integer maximum of 2147483647
    ''' and throws OverflowException instead of wrapping.
    ''' </summary>
    Private Sub btnMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiply.Click
	If IsNumeric(txtValue1.Text) AndAlso IsNumeric(txtValue2.Text) Then
	    txtResult.Text = CInt(txtValue1.Text) * CInt(txtValue2.Text)
	Else
	    txtResult.Text = "숫자를 입력하세요"
	End If
    End Sub

End Class

Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

''' <summary>
''' Page that adds, subtracts, multiplies or divides the integers typed in txtValue1 and
''' txtValue2 and shows the result in txtResult.
''' </summary>
Public Class WebForm1
    Inherits System.Web.UI.Page
    Protected WithEvents btnSubtract As System.Web.UI.WebControls.Button
    Protected WithEvents Label1 As System.Web.UI.WebControls.Label
    Protected WithEvents txtValue1 As System.Web.UI.WebControls.TextBox

    Private Sub InitializeComponent()
	
    End Sub
    Protected WithEvents btnDivide As System.Web.UI.WebControls.Button
    Protected WithEvents btnMultiply As System.Web.UI.WebControls.Button
    Protected WithEvents txtResult As System.Web.UI.WebControls.TextBox
    Protected WithEvents btnAdd As System.Web.UI.WebControls.Button
    Protected WithEvents txtValue2 As System.Web.UI.WebControls.TextBox

#Region " Web Form Designer Generated Code "

    Private Sub Page_Init(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Init
	'CODEGEN: This method call is required by the Web Form Designer
	'Do not modify it using the code editor.
	InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
	'Put user code to initialize the page here


    End Sub

    ''' <summary>
    ''' Blank or non-numeric text asks for numbers in txtResult; CInt throws OverflowException
    ''' outside the Integer range. Fractions round to even, so "2.5" becomes 2 and "3.5" becomes
    ''' 4. A sum beyond the Integer range also throws.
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
    ''' Integer / Integer yields a Double, so 7 / 2 shows 3.5. A zero divisor gives infinity or
    ''' NaN rather than an exception.
    ''' </summary>
    Private Sub btnDivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDivide.Click
	If IsNumeric(txtValue1.Text) AndAlso IsNumeric(txtValue2.Text) Then
	    txtResult.Text = CInt(txtValue1.Text) / CInt(txtValue2.Text)
	Else
	    txtResult.Text = "숫자를 입력하세요"
	End If
    End Sub

    Private Sub btnMultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMultiply.Click
	If IsNumeric(txtValue1.Text) AndAlso IsNumeric(txtValue2.Text) Then
	    txtResult.Text = CInt(txtValue1.Text) * CInt(txtValue2.Text)
	Else
	    txtResult.Text = "숫자를 입력하세요"
	End If
    End Sub

End Class

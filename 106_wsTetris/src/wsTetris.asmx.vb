Imports System.Web.Services

<WebService(Namespace:="http://tempuri.org/")> _
Public Class wsTetris
    Inherits System.Web.Services.WebService

    Public Sub New()
        MyBase.New()

        'This call is required by the Web Services Designer.
        InitializeComponent()

    End Sub

    'Required by the Web Services Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Web Services Designer
    'It can be modified using the Web Services Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'CODEGEN: This procedure is required by the Web Services Designer
        'Do not modify it using the code editor.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <WebMethod()> Public Sub StoreScore(ByVal strName As String, ByVal intScore As Integer)

        ' Make the connection with the database that web.config names
        Dim objConn As New SqlClient.SqlConnection(System.Configuration.ConfigurationManager.ConnectionStrings("nettetris").ConnectionString)
        objConn.Open()
        Try

            ' Check if the name already exists in the database 
            Dim objReader As SqlClient.SqlDataReader
            Dim objCmd As SqlClient.SqlCommand

            objCmd = objConn.CreateCommand()
            objCmd.Parameters.AddWithValue("@name", Trim(strName))
            objCmd.Parameters.AddWithValue("@score", intScore)
            objCmd.CommandText = "SELECT count(*) as ScoreExist FROM score WHERE name = @name"

            objReader = objCmd.ExecuteReader()
            objReader.Read()
            Dim objScoreExist As Object = objReader.GetValue(0)
            objReader.Close()
            Select Case objScoreExist
                Case 0
                    ' If not, insert a new row
                    objCmd.CommandText = "Insert into score (name, score) values ( @name, @score)"
                    objCmd.ExecuteNonQuery()
                Case 1
                    ' Otherwise, update the existing score for this player
                    objCmd.CommandText = "UPDATE score SET score = @score WHERE name = @name"
                    objCmd.ExecuteNonQuery()
            End Select
        Finally
            objConn.Close()
        End Try
    End Sub

End Class

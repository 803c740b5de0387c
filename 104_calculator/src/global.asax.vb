Imports System.Web
Imports System.Web.SessionState

Partial Public Class [Global]
    Inherits System.Web.HttpApplication

#Region " Component Designer Generated Code "

    Public Sub New()
	MyBase.New()

	'This call is required by the Component Designer.
	InitializeComponent()

    End Sub

    Private Sub InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' ASP.NET wires these handlers by name, so a renamed one silently stops firing.
    ''' </summary>
    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
	' Fires when the application is started
    End Sub

    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
	' Fires when the session is started
    End Sub

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
	' Fires at the beginning of each request
    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
	' Fires upon attempting to authenticate the use
    End Sub

    ''' <summary>
    ''' Nothing here clears the error, so CInt overflows from the pages keep the default error
    ''' handling.
    ''' </summary>
    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
	' Fires when an error occurs
    End Sub

    ''' <summary>
    ''' Raised only when session state is kept in process.
    ''' </summary>
    Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
	' Fires when the session ends
    End Sub

    Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
	' Fires when the application ends
    End Sub

End Class

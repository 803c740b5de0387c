' A SOAP client proxy sends a player name and integer score to a remote web service's StoreScore
' operation. It can call synchronously or through a Begin/End asynchronous pair. The constructor
' fixes the endpoint. StoreScore blocks until the server replies, while BeginStoreScore returns an
' IAsyncResult that must later go to EndStoreScore to complete the call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsfScore
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsTetrisSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class wsTetris
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            ' Callers can reassign Url after construction to target another server.
            Me.Url = "http://192.168.1.20/wsTetris/wsTetris.asmx"
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/StoreScore", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub StoreScore(ByVal strName As String, ByVal intScore As Integer)
            ' Array order must match the service method's parameters, because Invoke serializes
            ' arguments positionally.
            Me.Invoke("StoreScore", New Object() {strName, intScore})
        End Sub
        
        Public Function BeginStoreScore(ByVal strName As String, ByVal intScore As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StoreScore", New Object() {strName, intScore}, callback, asyncState)
        End Function
        
        Public Sub EndStoreScore(ByVal asyncResult As System.IAsyncResult)
            ' EndInvoke waits for completion and rethrows any fault raised during the call.
            Me.EndInvoke(asyncResult)
        End Sub
    End Class
End Namespace

/*
 * Sends a player name and score to a remote SOAP web service's StoreScore operation, either
 * blocking or asynchronously. The constructor sets the endpoint. StoreScore hands both values to
 * the base protocol's Invoke. BeginStoreScore and EndStoreScore split the same call: the
 * IAsyncResult from Begin must be passed to End to finish it.
 */
namespace Tetris.WebReference1 {
    using System.Diagnostics;
    using System.Web.Services;
    using System.ComponentModel;
    using System.Web.Services.Protocols;
    using System;
    using System.Xml.Serialization;
    

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Web.Services.WebServiceBindingAttribute(Name="wsTetrisSoap", Namespace="http://tempuri.org/")]
    public class wsTetris : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        public wsTetris() {
            // The endpoint is fixed here, but callers can change Url after construction, before
            // calling any method.
            this.Url = "http://192.168.1.20/wsTetris/wsTetris.asmx";
        }
        
        [System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/StoreScore", RequestNamespace="http://tempuri.org/", ResponseNamespace="http://tempuri.org/", Use=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)]
        public void StoreScore(string strName, int intScore) {
            // The array order must match the method's parameter order, since Invoke serializes the
            // values by position into the wrapped request.
            this.Invoke("StoreScore", new object[] {
                        strName,
                        intScore});
        }
        
        public System.IAsyncResult BeginStoreScore(string strName, int intScore, System.AsyncCallback callback, object asyncState) {
            return this.BeginInvoke("StoreScore", new object[] {
                        strName,
                        intScore}, callback, asyncState);
        }
        
        public void EndStoreScore(System.IAsyncResult asyncResult) {
            // This is where any SOAP fault or transport error from the asynchronous call is
            // rethrown.
            this.EndInvoke(asyncResult);
        }
    }
}

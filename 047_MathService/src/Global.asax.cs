/*
 * ASP.NET application class whose lifecycle handlers are all empty, so application, session,
 * request and authentication events run with only the framework's default behavior.
 */
using System;
using System.Web;
using System.Web.SessionState;

namespace MathService
{
    /// <summary>
    /// Summary description for Global.
    /// </summary>
    public partial class Global : System.Web.HttpApplication
    {
        public Global()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
        }

        public void Application_Start(Object sender, EventArgs e)
        {

        }

        public void Session_Start(Object sender, EventArgs e)
        {

        }

        public void Application_BeginRequest(Object sender, EventArgs e)
        {

        }

        public void Application_AuthenticateRequest(Object sender, EventArgs e)
        {

        }

        /// <summary>
        /// Because this handler neither clears nor handles the error, unhandled exceptions still go
        /// through ASP.NET's default error handling.
        /// </summary>
        public void Application_Error(Object sender, EventArgs e)
        {

        }

        public void Session_End(Object sender, EventArgs e)
        {

        }

        public void Application_End(Object sender, EventArgs e)
        {

        }
    }
}

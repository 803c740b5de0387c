/*
 * Declares the ASP.NET application class, whose handlers for application start and end, session
 * start and end, request begin, end and authentication, and errors all have empty bodies, so no
 * application-wide or per-session state is set up here.
 */
using System;
using System.Web;
using System.Web.SessionState;



namespace 예제_12_3
{
	public class Global : System.Web.HttpApplication
	{
		public Global()
		{
			InitializeComponent();
		}	
		
		protected void Application_Start(Object sender, EventArgs e)
		{

		}
	
		protected void Session_Start(Object sender, EventArgs e)
		{

		}

		protected void Application_BeginRequest(Object sender, EventArgs e)
		{

		}

		protected void Application_EndRequest(Object sender, EventArgs e)
		{

		}

		protected void Application_AuthenticateRequest(Object sender, EventArgs e)
		{

		}

		protected void Application_Error(Object sender, EventArgs e)
		{

		}

		protected void Session_End(Object sender, EventArgs e)
		{

		}

		protected void Application_End(Object sender, EventArgs e)
		{

		}
			
		#region Web Form Designer generated code
		/// <summary>
		/// Has an empty body, and the constructor is its only caller.
		/// </summary>
		private void InitializeComponent()
		{	

		}
		#endregion
	}
}

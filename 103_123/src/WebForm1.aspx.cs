/*
 * Runs a four-operation integer calculator whose whole state lives in label texts, which survive
 * postbacks through view state. Clicking Button1 to Button10 appends that button's caption to
 * Label_total, the current entry. An operator button moves the entry into Label_val and stores its
 * own caption in Label_oper. Button11_Click parses both operands with Convert.ToInt64, applies the
 * stored operator, writes the result back to Label_total and clears the held operand and operator.
 * When an operand is already held, an operator button first calls Button11_Click, so a chain such
 * as 2 + 3 * 4 is evaluated left to right as 20.
 */
using System;
using System.ComponentModel;
using System.Web;
using System.Web.SessionState;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web.UI.HtmlControls;

namespace 예제_12_3
{
	public class WebForm1 : System.Web.UI.Page
	{
		protected System.Web.UI.WebControls.Label Label2;
		protected System.Web.UI.WebControls.Label Label4;
		protected System.Web.UI.WebControls.Button Button1;
		protected System.Web.UI.WebControls.Button Button2;
		protected System.Web.UI.WebControls.Button Button3;
		protected System.Web.UI.WebControls.Button Button4;
		protected System.Web.UI.WebControls.Button Button5;
		protected System.Web.UI.WebControls.Button Button6;
		protected System.Web.UI.WebControls.Button Button7;
		protected System.Web.UI.WebControls.Button Button8;
		protected System.Web.UI.WebControls.Button Button9;
		protected System.Web.UI.WebControls.Button Button10;
		protected System.Web.UI.WebControls.Button Button11;
		protected System.Web.UI.WebControls.Label Label_val;
		protected System.Web.UI.WebControls.Label Label_oper;
		protected System.Web.UI.WebControls.Button Button13;
		protected System.Web.UI.WebControls.Button Button14;
		protected System.Web.UI.WebControls.Button Button15;
		protected System.Web.UI.WebControls.Button Button16;
		protected System.Web.UI.WebControls.Label Label_cmd;
		protected System.Web.UI.WebControls.Label Label_total;
		protected System.Web.UI.WebControls.Button Button12;
		
		/// <summary>
		/// A new page object is built for each request, so this field holds nothing between clicks;
		/// Button11_Click assigns it before reading it, and the result is carried forward in
		/// Label_total.Text instead.
		/// </summary>
		long total = 0;
		private void Page_Load(object sender, System.EventArgs e)
		{

		}

		#region Web Form Designer generated code
		/// <summary>
		/// The wiring runs on every request, before postback events are raised, so each click
		/// handler is attached again in time to fire.
		/// </summary>
		protected override void OnInit(EventArgs e)
		{
			// CODEGEN: This call is required by the ASP.NET Web Form Designer.
			InitializeComponent();
			base.OnInit(e);
		}
		
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{    
			this.Button1.Click += new System.EventHandler(this.Button1_Click);
			this.Button2.Click += new System.EventHandler(this.Button2_Click);
			this.Button3.Click += new System.EventHandler(this.Button3_Click);
			this.Button4.Click += new System.EventHandler(this.Button4_Click);
			this.Button5.Click += new System.EventHandler(this.Button5_Click);
			this.Button6.Click += new System.EventHandler(this.Button6_Click);
			this.Button7.Click += new System.EventHandler(this.Button7_Click);
			this.Button8.Click += new System.EventHandler(this.Button8_Click);
			this.Button9.Click += new System.EventHandler(this.Button9_Click);
			this.Button10.Click += new System.EventHandler(this.Button10_Click);
			this.Button11.Click += new System.EventHandler(this.Button11_Click);
			this.Button12.Click += new System.EventHandler(this.Button12_Click);
			this.Button13.Click += new System.EventHandler(this.Button13_Click);
			this.Button14.Click += new System.EventHandler(this.Button14_Click);
			this.Button15.Click += new System.EventHandler(this.Button15_Click);
			this.Button16.Click += new System.EventHandler(this.Button16_Click);
			this.Load += new System.EventHandler(this.Page_Load);

		}
		#endregion

		private void Button1_Click(object sender, System.EventArgs e)
		{
			// Plain text concatenation, e.g. an entry of 12 and a caption of 3 give 123; the text
			// is only parsed later, in Button11_Click.
			Label_total.Text = Label_total.Text + Button1.Text;
		}

		private void Button2_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button2.Text;
		}

		private void Button3_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button3.Text;
		}

		private void Button4_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button4.Text;
		}

		private void Button5_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button5.Text;
		}

		private void Button6_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button6.Text;
		}

		private void Button7_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button7.Text;
		}

		private void Button8_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button8.Text;
		}

		private void Button9_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button9.Text;
		}

		private void Button10_Click(object sender, System.EventArgs e)
		{
			Label_total.Text = Label_total.Text + Button10.Text;
		}

		private void Button12_Click(object sender, System.EventArgs e)
		{
			// "+" Button
			if (Label_val.Text != "")
			{
				// When an operand is held but nothing has been entered since, the click does
				// nothing, so pressing a second operator does not replace the pending one.
				if (Label_total.Text != "")
				{
					// The pending operator is applied first, as "=" does, e.g. 9 - 4 gives 5, which
					// becomes the new held operand; this button's operator then waits.
					Button11_Click(sender, e);
					Label_val.Text = Label_total.Text;
					Label_total.Text = "";
					// Button11_Click has just cleared Label_oper, so the operator is stored again
					// here.
					Label_oper.Text = Button12.Text;
				}
			}
			else if (Label_total.Text != "")
			{
				// First operand: the entry is held, and Label_total is emptied so the next caption
				// clicks build the second operand.
				Label_val.Text = Label_total.Text;
				Label_total.Text = "";
				Label_oper.Text = Button12.Text;
				Label_cmd.Text = "";
			}
			else
				Label_cmd.Text = "계산할 값을 입력하세요";
		}

		/// <summary>
		/// Same flow as Button12_Click, storing this button's caption as the operator.
		/// </summary>
		private void Button13_Click(object sender, System.EventArgs e)
		{
			// "-" Button
			if (Label_val.Text != "")
			{
				if (Label_total.Text != "")
				{
					Button11_Click(sender, e);
					Label_val.Text = Label_total.Text;
					Label_total.Text = "";
					Label_oper.Text = Button13.Text;
				}
			}
			else if (Label_total.Text != "")
			{
				Label_val.Text = Label_total.Text;
				Label_total.Text = "";
				Label_oper.Text = Button13.Text;
				Label_cmd.Text = "";
			}
			else
				Label_cmd.Text = "계산할 값을 입력하세요";
		}

		/// <summary>
		/// Same flow as Button12_Click, storing this button's caption as the operator.
		/// </summary>
		private void Button14_Click(object sender, System.EventArgs e)
		{
			// "*" Button
			if (Label_val.Text != "")
			{
				if (Label_total.Text != "")
				{
					Button11_Click(sender, e);
					Label_val.Text = Label_total.Text;
					Label_total.Text = "";
					Label_oper.Text = Button14.Text;
				}
			}
			else if (Label_total.Text != "")
			{
				Label_val.Text = Label_total.Text;
				Label_total.Text = "";
				Label_oper.Text = Button14.Text;
				Label_cmd.Text = "";
			}
			else
				Label_cmd.Text = "계산할 값을 입력하세요";
		}

		/// <summary>
		/// Same flow as Button12_Click, storing this button's caption as the operator.
		/// </summary>
		private void Button15_Click(object sender, System.EventArgs e)
		{
			// "/" Button
			if (Label_val.Text != "")
			{
				if (Label_total.Text != "")
				{
					Button11_Click(sender, e);
					Label_val.Text = Label_total.Text;
					Label_total.Text = "";
					Label_oper.Text = Button15.Text;
				}
			}
			else if (Label_total.Text != "")
			{
				Label_val.Text = Label_total.Text;
				Label_total.Text = "";
				Label_oper.Text = Button15.Text;
				Label_cmd.Text = "";
			}
			else
				Label_cmd.Text = "계산할 값을 입력하세요";
		}

		/// <summary>
		/// The operator buttons call this directly, and their own sender and arguments are passed
		/// through unused.
		/// </summary>
		private void Button11_Click(object sender, System.EventArgs e)
		{
			// "=" Button

			if (Label_val.Text != "" && Label_total.Text != "")
			{
				// If the stored text matches no case, Label_total keeps the entry unchanged, yet
				// the held operand and operator are still cleared below.
				switch (Label_oper.Text)
				{
					case "+":
						total = Convert.ToInt64(Label_val.Text) + Convert.ToInt64(Label_total.Text);
						Label_total.Text = total.ToString();
						break;

					case "-":
						// E.g. a held 7 and an entry of 10 give -3.
						total = Convert.ToInt64(Label_val.Text) - Convert.ToInt64(Label_total.Text);
						Label_total.Text = total.ToString();
						break;

					case "*":
						total = Convert.ToInt64(Label_val.Text) * Convert.ToInt64(Label_total.Text);
						Label_total.Text = total.ToString();
						break;

					case "/":
						// Integer division truncates toward zero: 7 / 2 gives 3 and -7 / 2 gives
						// -3.
						total = Convert.ToInt64(Label_val.Text) / Convert.ToInt64(Label_total.Text);
						Label_total.Text = total.ToString();
						break;
				}
				// The result stays in Label_total as the new entry, so an operator click can
				// continue from it, while a caption click appends to it.
				Label_val.Text = "";
				Label_oper.Text = "";
				Label_cmd.Text = "";
			}
			else
				Label_cmd.Text = "계산할 값을 입력하세요.";
		}

		/// <summary>
		/// The total field needs no reset, because Button11_Click recomputes it each time before
		/// use.
		/// </summary>
		private void Button16_Click(object sender, System.EventArgs e)
		{
			// "C" Button

			Label_val.Text = "";
			Label_total.Text = "";
			Label_cmd.Text = "";
			Label_oper.Text = "";
		}
			
	}
}

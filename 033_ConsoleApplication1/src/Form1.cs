/*
 * Runs a window holding one button, and clicking the button shows the window's title in a message
 * box.
 */
using System;
using System.Windows.Forms;

namespace ConsoleApplication1
{
    public class Form1 : Form
    {
        Button button1;

        public Form1() => InitializeComponent();

        void InitializeComponent() {
            Text = "C#은 신기해!";

            button1 = new Button();
            button1.Text = " 버 튼 ";
            Controls.Add(button1);
            button1.Click += new EventHandler(button1_Click);
        }

        /// <summary>
        /// Text here is the form's caption, not the button's label.
        /// </summary>
        public void button1_Click(object sender, EventArgs e) 
                => MessageBox.Show(Text);

        public static void Main() => Application.Run(new Form1());
    }
}

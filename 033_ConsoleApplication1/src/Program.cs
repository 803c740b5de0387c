using System.Windows.Forms;

namespace ConsoleApplication1
{
    public class Form1 : Form
    {
        public Form1()
        {

        }

        public static void Main()
        {
            // Runs the message loop until this form closes, then Main returns.
            Application.Run(new Form1());
        }
    }
}

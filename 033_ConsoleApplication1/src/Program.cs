/*
 * Starts a Windows Forms message loop that runs until the new Form1 window closes.
 */
using System.Windows.Forms;

namespace ConsoleApplication1
{
    public class Program : Form
    {
        public Program()
        {

        }

        public static void Main()
        {
            Application.Run(new Form1());
        }
    }
}

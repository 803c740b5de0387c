/*
 * Hosts a media player control in a Windows Forms window. The File menu's first item picks a file
 * through a dialog and starts playback, and its last item closes the window. A checkbox keeps the
 * window above other windows. Main runs the form on an STA thread.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace 미디어플레이어;

public class Form1 : Form
{
    private AxMediaPlayer.AxMediaPlayer axMediaPlayer1;
    private MainMenu mainMenu1;
    private CheckBox checkBox1;
    private MenuItem menuItem1;
    private MenuItem menuItem2;
    private MenuItem menuItem3;
    private MenuItem menuItem4;
    private OpenFileDialog openFileDialog1;
    private Container components = null;

    public Form1() => InitializeComponent();

    protected override void Dispose(bool disposing)
    {
        if (disposing && components != null) components.Dispose();
        base.Dispose(disposing);
    }

    private void InitializeComponent()
    {
        var resources = new System.Resources.ResourceManager(typeof(Form1));
        axMediaPlayer1 = new AxMediaPlayer.AxMediaPlayer();
        mainMenu1 = new MainMenu();
        menuItem1 = new MenuItem();
        menuItem2 = new MenuItem();
        menuItem3 = new MenuItem();
        menuItem4 = new MenuItem();
        checkBox1 = new CheckBox();
        openFileDialog1 = new OpenFileDialog();
        ((System.ComponentModel.ISupportInitialize)axMediaPlayer1).BeginInit();
        SuspendLayout();
        // 
        // axMediaPlayer1
        // 
        axMediaPlayer1.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
        axMediaPlayer1.Name = "axMediaPlayer1";
        axMediaPlayer1.OcxState = (AxHost.State)resources.GetObject("axMediaPlayer1.OcxState");
        axMediaPlayer1.Size = new System.Drawing.Size(528, 360);
        axMediaPlayer1.TabIndex = 0;
        // 
        // mainMenu1
        // 
        mainMenu1.MenuItems.AddRange(new MenuItem[] { menuItem1 });
        // 
        // menuItem1
        // 
        menuItem1.Index = 0;
        menuItem1.MenuItems.AddRange(new MenuItem[] { menuItem2, menuItem3, menuItem4 });
        menuItem1.Text = "파 일 ";
        // 
        // menuItem2
        // 
        menuItem2.Index = 0;
        menuItem2.Text = "열 기";
        menuItem2.Click += new EventHandler(menuItem2_Click);
        // 
        // menuItem3
        // 
        menuItem3.Index = 1;
        menuItem3.Text = "-";
        // 
        // menuItem4
        // 
        menuItem4.Index = 2;
        menuItem4.Text = "종 료";
        menuItem4.Click += new EventHandler(menuItem4_Click);
        // 
        // checkBox1
        // 
        checkBox1.Anchor = AnchorStyles.Bottom;
        checkBox1.Location = new System.Drawing.Point(8, 360);
        checkBox1.Name = "checkBox1";
        checkBox1.Size = new System.Drawing.Size(64, 24);
        checkBox1.TabIndex = 2;
        checkBox1.Text = "최상위";
        checkBox1.CheckedChanged += new EventHandler(checkBox1_CheckedChanged);
        // 
        // openFileDialog1
        // 
        openFileDialog1.Filter = "All files (*.*)|*.*";
        // 
        // Form1
        // 
        AutoScaleBaseSize = new System.Drawing.Size(6, 14);
        ClientSize = new System.Drawing.Size(528, 401);
        Controls.AddRange(new Control[] { checkBox1, axMediaPlayer1 });
        Menu = mainMenu1;
        Name = "Form1";
        Text = "미디어플레이";
        ((System.ComponentModel.ISupportInitialize)axMediaPlayer1).EndInit();
        ResumeLayout(false);
    }

    [STAThread]
    static void Main() => Application.Run(new Form1());

    private void menuItem2_Click(object sender, EventArgs e)
    {
        // If the dialog is cancelled, the current file and its playback are left as they were.
        if (openFileDialog1.ShowDialog() == DialogResult.OK)
        {
            // The file name is set before Play so that playback starts on the file just chosen.
            axMediaPlayer1.FileName = openFileDialog1.FileName;
            axMediaPlayer1.Play();
        }
    }

    private void menuItem4_Click(object sender, EventArgs e) => Close();

    /// <summary>
    /// TopMost follows the checkbox on every change, so unchecking it returns the window to normal
    /// stacking.
    /// </summary>
    private void checkBox1_CheckedChanged(object sender, EventArgs e) => this.TopMost = checkBox1.Checked;
}

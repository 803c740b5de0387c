/*
 * Runs two Windows Forms programs through Parts.Drive and checks what their windows show and do.
 * Each test's script is an iterator that yields null to wait a timer tick until a window or dialog
 * opens, then clicks or sets controls and records what it sees into locals that are asserted once
 * the program has ended. ButtonWindowTests clicks the window's one button and reads the message
 * box's text from its non-public msgbox_text field. MediaPlayerTests waits for the player window,
 * then works its file menu, the file dialog and the check box.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

public class ButtonWindowTests
{
    [Fact]
    public void ButtonShowsTheWindowsTitleInAMessageBox()
    {
        string shown = null;
        Parts.Drive(typeof(ConsoleApplication1.Form1).Assembly.EntryPoint, Script);
        Assert.Equal("C#은 신기해!", shown);

        IEnumerable<object> Script()
        {
            ConsoleApplication1.Form1 window;
            while ((window = Parts.Window<ConsoleApplication1.Form1>()) == null) yield return null;
            // BeginInvoke queues the click rather than running it inside this tick, because the
            // modal box it opens would block the tick until closed, and the busy flag in Drive
            // would then skip every later step.
            window.BeginInvoke((Action)window.Controls.OfType<Button>().Single().PerformClick);
            Form box;
            while ((box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f != window)) == null) yield return null;
            shown = (string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box);
            box.Close();
            while (box.Visible) yield return null;
        }
    }
}

public class MediaPlayerTests
{
    static readonly MethodInfo Main = typeof(미디어플레이어.Form1).Assembly.EntryPoint;

    /// <summary>Waits for the player's window, then hands it on with its player and box.</summary>
    static IEnumerable<object> Opened(Func<미디어플레이어.Form1, AxMediaPlayer.AxMediaPlayer, CheckBox, IEnumerable<object>> steps)
    {
        미디어플레이어.Form1 window;
        while ((window = Parts.Window<미디어플레이어.Form1>()) == null) yield return null;
        // Single throws unless the window holds exactly one player and one check box.
        foreach (var step in steps(window, window.Controls.OfType<AxMediaPlayer.AxMediaPlayer>().Single(), window.Controls.OfType<CheckBox>().Single()))
            yield return step;
    }

    /// <summary>Picks 열 기 and answers the file dialog: a file's path and Open, or Cancel.</summary>
    static IEnumerable<object> Open(Form window, string path)
    {
        // The first item of the first menu is 열 기, as OpensWithItsMenuAndBox expects; BeginInvoke
        // keeps the modal dialog from blocking this step.
        window.BeginInvoke((Action)window.Menu.MenuItems[0].MenuItems[0].PerformClick);
        Form dialog;
        while ((dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f != window && f.Visible)) == null) yield return null;
        if (path != null)
            Descendants(dialog).OfType<ComboBox>().Single(c => c.GetType() == typeof(ComboBox) && c.DropDownStyle == ComboBoxStyle.DropDown).Text = path;
        ((Button)(path != null ? dialog.AcceptButton : dialog.CancelButton)).PerformClick();
        while (dialog.Visible) yield return null;
    }

    /// <summary>
    /// Depth first, each control ahead of its own children.
    /// </summary>
    static IEnumerable<Control> Descendants(Control parent) => parent.Controls.Cast<Control>().SelectMany(c => new[] { c }.Concat(Descendants(c)));

    [Fact]
    public void OpensWithItsMenuAndBox()
    {
        string[] menu = null;
        string box = null;
        Parts.Drive(Main, () => Opened((window, player, check) =>
        {
            // Top-level menu texts followed by the first menu's items, so the expected array
            // allows exactly one top-level menu holding three items.
            menu = window.Menu.MenuItems.Cast<MenuItem>().Concat(window.Menu.MenuItems[0].MenuItems.Cast<MenuItem>()).Select(m => m.Text).ToArray();
            box = check.Text;
            return new object[0];
        }));
        Assert.Equal(new[] { "파 일 ", "열 기", "-", "종 료" }, menu);
        Assert.Equal("최상위", box);
    }

    [Fact]
    public void OpenPlaysTheChosenFileAndCancelLeavesThePlayer()
    {
        // GetTempFileName creates an empty file, so the dialog is given a path that exists.
        var file = Path.GetTempFileName();
        var played = new List<string>();
        Parts.Drive(Main, () => Opened((window, player, check) => Play(window, player)));
        File.Delete(file);
        // After Open both FileName and the stub's Text are the file, and after Cancel both keep
        // it: four equal entries.
        Assert.Equal(new[] { file, file, file, file }, played);

        IEnumerable<object> Play(Form window, AxMediaPlayer.AxMediaPlayer player)
        {
            foreach (var step in Open(window, file)) yield return step;
            played.Add(player.FileName);
            played.Add(player.Text);
            foreach (var step in Open(window, null)) yield return step;
            played.Add(player.FileName);
            played.Add(player.Text);
        }
    }

    [Fact]
    public void BoxKeepsTheWindowOnTop()
    {
        var topMost = new List<bool>();
        Parts.Drive(Main, () => Opened((window, player, check) =>
        {
            // Setting Checked fires the program's handler at once on this thread, so TopMost can
            // be read straight after.
            check.Checked = true;
            topMost.Add(window.TopMost);
            check.Checked = false;
            topMost.Add(window.TopMost);
            return new object[0];
        }));
        Assert.Equal(new[] { true, false }, topMost);
    }

    [Fact]
    public void ExitClosesTheWindowAndEndsTheProgram()
    {
        var closed = false;
        Parts.Drive(Main, () => Opened((window, player, check) =>
        {
            // Item 2 follows the separator at 1; IsDisposed is read as soon as the click returns.
            window.Menu.MenuItems[0].MenuItems[2].PerformClick();
            closed = window.IsDisposed;
            return new object[0];
        }));
        Assert.True(closed);
    }
}

using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>Starts the parts as their users do: a built program under mono, a web part through ./run.</summary>
public static class Parts
{
    public static readonly string Root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../.."));

    public static Process Start(string file, string args)
    {
        var start = new ProcessStartInfo(file, args)
        {
            UseShellExecute = false, RedirectStandardInput = true, RedirectStandardOutput = true,
            RedirectStandardError = true, WorkingDirectory = Root,
        };
        start.EnvironmentVariables["LANG"] = "C.UTF-8";
        return Process.Start(start);
    }

    /// <summary>Runs a console part's built program with input on standard input; returns its output.</summary>
    public static string Run(string part, string input)
    {
        using (var p = Start("mono", Directory.GetFiles(Path.Combine(Root, part, "src", "bin"), "*.exe")[0]))
        {
            p.StandardInput.Write(input);
            p.StandardInput.Close();
            var output = p.StandardOutput.ReadToEndAsync();
            var error = p.StandardError.ReadToEnd();
            p.WaitForExit();
            Assert.True(p.ExitCode == 0, error);
            return output.Result;
        }
    }

    /// <summary>A web part served by ./run, on its own loopback port, stopped as a user stops it.</summary>
    public class Web : IDisposable
    {
        readonly Process run;
        public readonly string Address;

        public Web(string part, string page)
        {
            run = Start(Path.Combine(Root, "run"), part);
            Address = run.StandardOutput.ReadLine().Split(' ')[1];
            for (var tries = 0; ; tries++)
                try { Get(page); break; }
                catch (WebException) when (tries < 120) { Thread.Sleep(500); }
        }

        public string Get(string page) => new WebClient().DownloadString(Address + page);

        public string Post(string page, string body, string soapAction = null)
        {
            var client = new WebClient { Encoding = System.Text.Encoding.UTF8 };
            client.Headers["Content-Type"] = soapAction == null ? "application/x-www-form-urlencoded" : "text/xml; charset=utf-8";
            if (soapAction != null) client.Headers["SOAPAction"] = "\"http://tempuri.org/" + soapAction + "\"";
            return client.UploadString(Address + page, body);
        }

        public void Dispose()
        {
            Process.Start("kill", "-TERM " + run.Id).WaitForExit();
            run.WaitForExit();
        }
    }

    /// <summary>
    /// Runs a Windows Forms program's Main on a UI thread and takes one step of script at each tick
    /// of a timer there, so that a step can wait for a window, and modal dialogs keep the ticks
    /// coming; after the script the program's windows close.
    /// </summary>
    public static void Drive(MethodInfo main, Func<IEnumerable<object>> script)
    {
        Exception failure = null;
        var ui = new Thread(() =>
        {
            var steps = script().GetEnumerator();
            var timer = new System.Windows.Forms.Timer { Interval = 100 };
            bool busy = false, ended = false;
            timer.Tick += (s, e) =>
            {
                if (busy) return;
                busy = true;
                try
                {
                    // The program ends a tick after the script, once a closed dialog's loop is left.
                    if (ended) { timer.Stop(); Application.Exit(); }
                    ended = ended || !steps.MoveNext();
                }
                catch (Exception ex) { failure = ex; ended = true; }
                busy = false;
            };
            timer.Start();
            try { main.Invoke(null, main.GetParameters().Length == 0 ? null : new object[] { new string[0] }); }
            catch (Exception ex) when (failure == null) { failure = ex; }
            timer.Dispose();
        });
        ui.SetApartmentState(ApartmentState.STA);
        ui.Start();
        var closed = ui.Join(TimeSpan.FromSeconds(60));
        if (failure != null) throw new Exception("step failed", failure);
        Assert.True(closed, "the program did not end");
    }

    /// <summary>The open window of the given type, once there is one.</summary>
    public static T Window<T>() where T : Form => Application.OpenForms.OfType<T>().FirstOrDefault();
}

// Test helpers: the portal stand-in (stubs/portal/start.sh) on a copy of its data, with Config
// pointed at it through the program's own proxy setting; a closer that answers the modal dialogs a
// job shows; and calls of the form's private steps.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace PelbeZo.Tests
{
    sealed class PortalFixture : IDisposable
    {
        public static readonly string Root = Up(AppDomain.CurrentDomain.BaseDirectory);
        public readonly string Data = Temp(), Uploads = Temp();
        readonly Process server;
        readonly bool hadHost = File.ReadAllText("/etc/hosts").Contains(" rikcorp.example");

        static string Up(string d) => Directory.Exists(Path.Combine(d, "stubs")) ? d : Up(Path.GetDirectoryName(d.TrimEnd('/')));
        public static string Temp() => Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName;

        // edit may change the data copy (a test's own purchases, removals) before the server starts.
        public PortalFixture(Action<string> edit = null, int ftpPort = -1)
        {
            Sh("cp -rT stubs/portal/data " + Data).WaitForExit();
            edit?.Invoke(Data);
            server = Sh("exec sh stubs/portal/start.sh --port 0 --ftp-port " + ftpPort + " --data " + Data + " --uploads " + Uploads, true);
            string line = server.StandardOutput.ReadLine();  // portal: http proxy on 127.0.0.1:PORT, ...
            Config.connecttype = (int)PROXYSET.MANUAL;
            Config.padress = "127.0.0.1";
            Config.pport = line.Split(':', ',')[2];
            Config.preq = false;
            Config.userid = "demo01";
            Config.userpw = new CodeSettings().Encrypt("demo-pass");
        }

        public void Dispose()
        {
            server.Kill();
            server.WaitForExit();
            if (!hadHost)
                File.WriteAllLines("/etc/hosts", File.ReadAllLines("/etc/hosts").Where(l => !l.EndsWith(" rikcorp.example")));
            Directory.Delete(Data, true);
            Directory.Delete(Uploads, true);
        }

        // A stand-in installation of a CAD product (stubs/cad/make-install.sh), and its removal.
        public static string Install(string product)
        {
            string dir = Temp();
            Sh("sh stubs/cad/make-install.sh " + dir + " '" + product + "' " + typeof(FormMain).Assembly.Location).WaitForExit();
            return dir;
        }

        public static void Uninstall(string dir, string product)
        {
            Microsoft.Win32.Registry.ClassesRoot.DeleteSubKeyTree(SoftContents.SOFTREGKEY(new SoftContents().Check(product)), false);
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(Config.MNGREGKEY, false);
            Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(Config.RPREGKEY, false);
            Directory.Delete(dir, true);
        }

        // Runs a shell command in the repository's root.
        public static Process Sh(string command, bool read = false) =>
            Process.Start(new ProcessStartInfo("sh", "-c \"" + command + "\"") { UseShellExecute = false, RedirectStandardOutput = read, WorkingDirectory = Root });

        public static object Call(object o, string name, params object[] args) =>
            o.GetType().GetMethod(name, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(o, args);

        public static T Find<T>(Control form, string name) where T : Control => (T)form.Controls.Find(name, true)[0];
    }

    // Answers every dialog but the main form and the progress dialog with Yes (or with answer),
    // and keeps the texts it saw.
    sealed class Dialogs : IDisposable
    {
        public readonly List<string> Texts = new List<string>();
        readonly Timer timer = new Timer { Interval = 200 };

        public Dialogs(Func<Form, bool> answer = null)
        {
            timer.Tick += (s, e) =>
            {
                foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f.Visible && !(f is FormMain) && !(f is ProgressDialog)).ToList())
                {
                    Texts.Add(f.Text + ": " + (f.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic)?.GetValue(f) ?? string.Join(" ", All(f).Select(c => c.Text))));
                    if (answer == null || !answer(f))
                        f.DialogResult = DialogResult.Yes;
                }
            };
            timer.Start();
        }

        static IEnumerable<Control> All(Control c) => c.Controls.Cast<Control>().SelectMany(x => new[] { x }.Concat(All(x)));

        public void Dispose() => timer.Dispose();
    }
}

// Test helper: the stand-in portal (stubs/portal) on a copy of its data with Config pointing at
// it as the start leaves it (signed in as demo01), FormMain opened as Main opens it, the dialogs
// a step shows closed and read, and the CAD stand-in installation for the data check.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

// Config is static and the CAD stand-in lives in the machine's registry: one test at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace PelbeZo.Tests
{
    sealed class Portal : IDisposable
    {
        public static readonly string Root = Up(AppDomain.CurrentDomain.BaseDirectory);
        const string State = "/tmp/pelbezo-portal";
        public readonly string Data = Path.Combine(Path.GetTempPath(), "portal-" + Guid.NewGuid().ToString("N"));
        readonly Process server;

        static Portal()
        {
            // The CA that start.sh makes, trusted by Mono for the portal's HTTPS addresses.
            Directory.CreateDirectory(State);
            if (!File.Exists(State + "/ca.pem"))
                Run("openssl", "req -x509 -newkey rsa:2048 -nodes -keyout " + State + "/ca.key -out " + State + "/ca.pem -days 3650 -subj \"/CN=PelbeZo portal stand-in CA\"");
            Run("cert-sync", "--quiet --user " + State + "/ca.pem");
        }

        public Portal()
        {
            foreach (string f in Directory.GetFiles(Root + "/stubs/portal/data", "*", SearchOption.AllDirectories))
            {
                string to = Data + f.Substring(Root.Length + "/stubs/portal/data".Length);
                Directory.CreateDirectory(Path.GetDirectoryName(to));
                File.Copy(f, to);
            }
            server = Process.Start(new ProcessStartInfo("python3", "\"" + Root + "/stubs/portal/server.py\" --port 0 --ftp-port -1 --state " + State + " --data \"" + Data + "\"") { UseShellExecute = false, RedirectStandardOutput = true });
            string port = Regex.Match(server.StandardOutput.ReadLine(), @"proxy on [\d.]+:(\d+)").Groups[1].Value;
            Config.connecttype = 3;
            Config.padress = "127.0.0.1";
            Config.pport = port;
            WebRequest.DefaultWebProxy = new WebProxy("127.0.0.1", int.Parse(port));
            Config.userid = "demo01";
            Config.userpw = new CodeSettings().Encrypt("demo-pass");
            Config.usesoft = "BELRETO11";
        }

        public void Edit(string file, string from, string to)
        {
            File.WriteAllText(Data + "/" + file, File.ReadAllText(Data + "/" + file).Replace(from, to));
        }

        public void Dispose()
        {
            server.Kill();
            server.WaitForExit();
            Directory.Delete(Data, true);
        }

        static string Up(string dir)
        {
            return File.Exists(dir + "/stubs/portal/server.py") ? dir.TrimEnd('/') : Up(Path.GetDirectoryName(dir.TrimEnd('/')));
        }

        public static void Run(string file, string args)
        {
            using (Process p = Process.Start(new ProcessStartInfo(file, args) { UseShellExecute = false }))
                p.WaitForExit();
        }
    }

    // The CAD stand-in (stubs/cad/make-install.sh) for one product, its registry entries removed after.
    sealed class CadInstall : IDisposable
    {
        readonly string dir = Path.Combine(Path.GetTempPath(), "cad-" + Guid.NewGuid().ToString("N"));
        readonly string key;

        public CadInstall(int product)
        {
            key = SoftContents.SOFTREGKEY(product);
            Portal.Run("sh", Portal.Root + "/stubs/cad/make-install.sh " + dir + " \"" + SoftContents.SOFTNAME(product) + "\" " + Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PelbeZo.exe"));
        }

        public void Dispose()
        {
            Registry.ClassesRoot.DeleteSubKeyTree(key, false);
            Registry.LocalMachine.DeleteSubKeyTree(Config.MNGREGKEY, false);
            Registry.LocalMachine.DeleteSubKeyTree(Config.RPREGKEY, false);
            Directory.Delete(dir, true);
        }
    }

    static class Ui
    {
        // FormMain as Main creates it; Show raises Load and Shown.
        public static FormMain Open(out List<Tuple<Form, string>> dialogs)
        {
            FormMain form = new FormMain();
            dialogs = Closing(form.Show);
            return form;
        }

        // Runs the step while a timer closes each other form it opens; each with its texts.
        public static List<Tuple<Form, string>> Closing(Action step)
        {
            var seen = new List<Tuple<Form, string>>();
            using (var timer = new Timer { Interval = 100 })
            {
                timer.Tick += (s, e) =>
                {
                    foreach (Form f in Application.OpenForms.Cast<Form>().ToArray())
                        if (!(f is FormMain) && f.Visible && !seen.Any(d => d.Item1 == f))
                        {
                            seen.Add(Tuple.Create(f, Texts(f)));
                            f.Close();
                        }
                };
                timer.Start();
                step();
            }
            return seen;
        }

        // A control's text and its children's; Mono's message box keeps its text in msgbox_text.
        static string Texts(Control c)
        {
            FieldInfo box = c.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance);
            return c.Text + "\n" + (box == null ? "" : box.GetValue(c) + "\n") + string.Join("\n", c.Controls.Cast<Control>().Select(Texts));
        }

        public static T Get<T>(object o, string field)
        {
            return (T)o.GetType().GetField(field, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(o);
        }

        // Raises a control's event through its wiring, e.g. Raise(button, "OnClick", EventArgs.Empty).
        public static void Raise(Control c, string on, EventArgs e)
        {
            c.GetType().GetMethod(on, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(c, new object[] { e });
        }
    }
}

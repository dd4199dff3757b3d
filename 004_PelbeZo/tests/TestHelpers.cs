// Helpers shared by the PelbeZo tests: the portal stand-in, the CAD stand-in installation, one
// answerer for the dialogs that the code under test opens, calls of the forms' private members,
// and a fresh Config and the registry put back for each test.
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

// Config is static and the stand-ins live in the machine's registry: one test at a time.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]
[assembly: PelbeZo.Tests.FreshStart]

namespace PelbeZo.Tests
{
    static class TestHelpers
    {
        const BindingFlags Any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.Static;
        public static readonly string Root = Up(AppDomain.CurrentDomain.BaseDirectory);

        static string Up(string d) => File.Exists(d + "/stubs/portal/server.py") ? d.TrimEnd('/') : Up(Path.GetDirectoryName(d.TrimEnd('/')));

        public static string Temp() => Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "pelbezo-" + Guid.NewGuid().ToString("N"))).FullName;

        // Runs a shell command in the repository's root.
        public static Process Sh(string command, bool read = false) =>
            Process.Start(new ProcessStartInfo("sh", "-c \"" + command + "\"") { UseShellExecute = false, RedirectStandardOutput = read, WorkingDirectory = Root });

        // A field or property of the program's object, private ones included.
        public static T Get<T>(object o, string name) where T : class
        {
            var f = o.GetType().GetField(name, Any);
            return (f != null ? f.GetValue(o) : o.GetType().GetProperty(name, Any)?.GetValue(o)) as T;
        }

        public static void Set(object o, string field, object value) => o.GetType().GetField(field, Any).SetValue(o, value);

        public static object Call(object o, string method, params object[] args) =>
            o.GetType().GetMethod(method, Any).Invoke(o, args);

        // Raises a control's event as a user would, through its OnXxx method (OnClick, OnMouseDown, ...).
        public static void Raise(object control, string on, EventArgs e) =>
            control.GetType().GetMethod(on, Any, null, new[] { e.GetType() }, null).Invoke(control, new object[] { e });

        public static void Click(object o, string control) => Raise(Get<Control>(o, control), "OnClick", EventArgs.Empty);

        // Mono (6.8 here) starts no browser for an address handed to Process.Start: it looks for the
        // address as a file under the working folder and runs it when there. A recorder put there stands
        // for the desktop's opener; the returned check tells whether the address was started.
        public static Func<bool> Opener(string address)
        {
            var dir = Path.Combine(Path.GetTempPath(), "pelbezo-opened-" + Process.GetCurrentProcess().Id);
            var path = dir + "/" + address.Replace("://", ":/");
            Directory.CreateDirectory(Path.GetDirectoryName(path));
            File.WriteAllText(path, "#!/bin/sh\ntouch \"$0.started\"\n");
            Process.Start("chmod", "+x \"" + path + "\"").WaitForExit();
            var cwd = Environment.CurrentDirectory;
            Environment.CurrentDirectory = dir;
            return () =>
            {
                for (int i = 0; i < 50 && !File.Exists(path + ".started"); i++) System.Threading.Thread.Sleep(100);
                Environment.CurrentDirectory = cwd;
                bool started = File.Exists(path + ".started");
                Directory.Delete(dir, true);
                return started;
            };
        }
    }

    // stubs/portal/start.sh (the CA that Mono trusts, the FTP host's line in /etc/hosts, server.py) on
    // a copy of its data that a test may change, FTP only on ftpPort; Config's proxy and the default
    // proxy point at it, and Config holds demo01 as the sign-in stores it.
    sealed class Portal : IDisposable
    {
        public readonly string Data = TestHelpers.Temp(), Uploads = TestHelpers.Temp();
        public readonly int Port;
        readonly Process server;
        readonly bool hadHost = File.ReadAllText("/etc/hosts").Contains(" rikcorp.example");

        public Portal(int ftpPort = -1)
        {
            TestHelpers.Sh("cp -rT stubs/portal/data " + Data).WaitForExit();
            server = TestHelpers.Sh("exec sh stubs/portal/start.sh --port 0 --ftp-port " + ftpPort + " --data " + Data + " --uploads " + Uploads, true);
            Port = int.Parse(Regex.Match(server.StandardOutput.ReadLine(), @"proxy on [\d.]+:(\d+)").Groups[1].Value);
            Config.connecttype = (int)PROXYSET.MANUAL;
            Config.padress = "127.0.0.1";
            Config.pport = Port.ToString();
            Config.preq = false;
            WebRequest.DefaultWebProxy = new WebProxy("127.0.0.1", Port);
            Config.userid = "demo01";
            Config.userpw = new CodeSettings().Encrypt("demo-pass");
        }

        // Changes a file of the data copy; the server reads it again on each request.
        public void Edit(string file, string from, string to) =>
            File.WriteAllText(Data + "/" + file, File.ReadAllText(Data + "/" + file).Replace(from, to));

        public void Dispose()
        {
            server.Kill();
            server.WaitForExit();
            if (!hadHost)
                File.WriteAllLines("/etc/hosts", File.ReadAllLines("/etc/hosts").Where(l => !l.EndsWith(" rikcorp.example")));
            Directory.Delete(Data, true);
            Directory.Delete(Uploads, true);
        }
    }

    // A stand-in installation of a CAD product (stubs/cad/make-install.sh) under Dir; FreshStart
    // takes its registry entries away.
    sealed class Cad : IDisposable
    {
        public readonly string Dir = TestHelpers.Temp();

        public Cad(string product) =>
            TestHelpers.Sh("sh stubs/cad/make-install.sh " + Dir + " '" + product + "' " + typeof(FormMain).Assembly.Location).WaitForExit();

        public void Dispose() => Directory.Delete(Dir, true);
    }

    // Answers each modal dialog but the progress dialog that opens while it lives (the innermost one
    // when they nest): keeps the form and its texts (title, Mono's message box text in msgbox_text,
    // its controls' texts), lets act see it inside its modal loop, then answers Yes unless act closed it.
    sealed class Dialogs : IDisposable
    {
        public readonly List<Form> Forms = new List<Form>();
        public readonly List<string> Texts = new List<string>();
        readonly Timer timer = new Timer { Interval = 50 };
        static Dialogs inner;
        readonly Dialogs outer = inner;

        public Dialogs(Action<Form> act = null)
        {
            inner = this;
            timer.Tick += (s, e) =>
            {
                if (inner != this)
                    return;
                foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f.Modal && f.Visible && !(f is ProgressDialog) && !Forms.Contains(f)).ToList())
                {
                    Forms.Add(f);
                    Texts.Add(Text(f));
                    f.BeginInvoke((Action)(() =>
                    {
                        try { act?.Invoke(f); } catch { }
                        if (!f.IsDisposed && f.DialogResult == DialogResult.None)
                            f.DialogResult = DialogResult.Yes;
                    }));
                }
            };
            timer.Start();
        }

        public IEnumerable<string> Titles => Forms.Select(f => f.Text);

        // The dialogs that one step opened.
        public static Dialogs During(Action step, Action<Form> act = null)
        {
            using (var dialogs = new Dialogs(act))
            {
                step();
                return dialogs;
            }
        }

        static string Text(Control c) =>
            c.Text + "\n" + c.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance)?.GetValue(c) + string.Concat(c.Controls.Cast<Control>().Select(x => "\n" + Text(x)));

        public void Dispose()
        {
            timer.Dispose();
            inner = outer;
        }
    }

    // Each test starts with Config as the program starts and without the registry keys that the program
    // and the CAD stand-in write, and leaves them as it found them: values put back, keys it made removed.
    sealed class FreshStartAttribute : Xunit.Sdk.BeforeAfterTestAttribute
    {
        List<Action> restore;

        public override void Before(MethodInfo test)
        {
            foreach (var f in typeof(Config).GetFields(BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic).Where(f => !f.IsLiteral && !f.IsInitOnly))
                f.SetValue(null, f.FieldType.IsValueType ? Activator.CreateInstance(f.FieldType) : null);
            typeof(Config).TypeInitializer.Invoke(null, null);
            var keys = new[] { Config.SYSREGKEY, Config.USERREGKEY, Config.AUTORUNREGKEY, @"SOFTWARE\Microsoft\Internet Explorer\MAIN\FeatureControl\FEATURE_BROWSER_EMULATION" }
                .Select(k => Tuple.Create(Registry.CurrentUser, k)).Concat(new[] { Config.MNGREGKEY, Config.RPREGKEY }.Select(k => Tuple.Create(Registry.LocalMachine, k)))
                .Concat(Enumerable.Range(0, new SoftContents().Count).Select(i => Tuple.Create(Registry.ClassesRoot, SoftContents.SOFTREGKEY(i)))).ToList();
            // All are read before any is taken away, as one key may lie inside another.
            restore = keys.Select(k => Keep(k.Item1, k.Item2)).ToList();
            keys.ForEach(k => k.Item1.DeleteSubKeyTree(k.Item2, false));
        }

        public override void After(MethodInfo test) => restore.ForEach(r => r());

        static Action Keep(RegistryKey root, string path)
        {
            string[] parts = path.Split('\\');
            for (int i = 1; i <= parts.Length; i++)
            {
                string top = string.Join("\\", parts, 0, i);
                using (var k = root.OpenSubKey(top))
                    if (k == null)
                        return () => root.DeleteSubKeyTree(top, false);
            }
            var saved = Read(root, path);
            return () =>
            {
                root.DeleteSubKeyTree(path, false);
                foreach (var v in saved)
                    using (var k = root.CreateSubKey(v.Item1))
                        if (v.Item2 != null)
                            k.SetValue(v.Item2, v.Item3, v.Item4);
            };
        }

        // The key, its values and its subkeys'.
        static List<Tuple<string, string, object, RegistryValueKind>> Read(RegistryKey root, string path)
        {
            var all = new List<Tuple<string, string, object, RegistryValueKind>>();
            using (var k = root.OpenSubKey(path))
                if (k != null)
                {
                    all.Add(Tuple.Create(path, (string)null, (object)null, RegistryValueKind.Unknown));
                    all.AddRange(k.GetValueNames().Select(n => Tuple.Create(path, n, k.GetValue(n), k.GetValueKind(n))));
                    foreach (string s in k.GetSubKeyNames())
                        all.AddRange(Read(root, path + "\\" + s));
                }
            return all;
        }
    }
}

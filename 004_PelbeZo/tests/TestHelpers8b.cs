using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text.RegularExpressions;
using System.Windows.Forms;

// Config is static: test classes must not run side by side.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace PelbeZo.Tests
{
    static class TestHelpers
    {
        const BindingFlags Any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.Static;

        // A field or property of the program's object, private ones included.
        public static T Get<T>(object o, string name) where T : class
        {
            var f = o.GetType().GetField(name, Any);
            return (f != null ? f.GetValue(o) : o.GetType().GetProperty(name, Any)?.GetValue(o)) as T;
        }

        public static object Call(object o, string method, params object[] args) =>
            o.GetType().GetMethod(method, Any).Invoke(o, args);

        // Raises a control's event as a user would, through its OnXxx method (OnClick, OnMouseDown, ...).
        public static void Raise(object control, string on, EventArgs e) =>
            control.GetType().GetMethod(on, Any, null, new[] { e.GetType() }, null).Invoke(control, new object[] { e });

        public static void Click(object o, string control) => Raise(Get<Control>(o, control), "OnClick", EventArgs.Empty);

        // Answers the next dialog or message box that opens: runs act on it inside its modal loop, then
        // closes it. Disposing the returned timer stops waiting.
        public static Timer OnNextDialog(Action<Form> act)
        {
            var before = Application.OpenForms.Cast<Form>().ToArray();
            var t = new Timer { Interval = 50 };
            t.Tick += (s, e) =>
            {
                var f = Application.OpenForms.Cast<Form>().FirstOrDefault(x => x.Modal && x.Visible && !before.Contains(x));
                if (f == null) return;
                t.Dispose();
                try { act(f); } catch { }
                f.Close();
            };
            t.Start();
            return t;
        }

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

    // The stand-in portal (stubs/portal) on a copy of its data, with the program's proxy setting pointed at it.
    sealed class Portal : IDisposable
    {
        readonly Process server;
        public readonly string Data = Path.Combine(Path.GetTempPath(), "pelbezo-portal-" + Guid.NewGuid());

        public Portal()
        {
            var root = new DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory);
            while (!Directory.Exists(Path.Combine(root.FullName, "stubs/portal"))) root = root.Parent;
            var stub = Path.Combine(root.FullName, "stubs/portal");
            Process.Start("cp", "-r \"" + stub + "/data\" \"" + Data + "\"").WaitForExit();
            server = Process.Start(new ProcessStartInfo("python3", "\"" + stub + "/server.py\" --port 0 --ftp-port -1 --data \"" + Data + "\"")
            { UseShellExecute = false, RedirectStandardOutput = true });
            Config.connecttype = 3;
            Config.padress = "127.0.0.1";
            Config.pport = Regex.Match(server.StandardOutput.ReadLine(), @"127\.0\.0\.1:(\d+)").Groups[1].Value;
        }

        public void Dispose()
        {
            Config.connecttype = 0;
            server.Kill();
            server.Dispose();
            Directory.Delete(Data, true);
        }
    }
}

// The members of the shared test helpers (TestHelpers, Dialogs) that the issue-4 tests use, for a
// tree without the portal stand-in; where the shared TestHelpers.cs is present, this file goes.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

// Config is static and the forms share one message loop: one test at a time.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace PelbeZo.Tests
{
    static class TestHelpers
    {
        const BindingFlags Any = BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance;

        public static T Get<T>(object o, string name) where T : class => o.GetType().GetField(name, Any)?.GetValue(o) as T;

        public static void Raise(object control, string on, EventArgs e) =>
            control.GetType().GetMethod(on, Any, null, new[] { e.GetType() }, null).Invoke(control, new object[] { e });

        public static void Click(object o, string control) => Raise(Get<Control>(o, control), "OnClick", EventArgs.Empty);

        // Mono starts no browser for an address handed to Process.Start: it runs the file of that
        // name under the working folder. A recorder put there tells whether the address was started.
        public static Func<bool> Opener(string address)
        {
            string dir = Path.Combine(Path.GetTempPath(), "pelbezo-opened-" + Process.GetCurrentProcess().Id);
            string path = dir + "/" + address.Replace("://", ":/");
            Directory.CreateDirectory(Path.GetDirectoryName(path));
            File.WriteAllText(path, "#!/bin/sh\ntouch \"$0.started\"\n");
            Process.Start("chmod", "+x \"" + path + "\"").WaitForExit();
            string cwd = Environment.CurrentDirectory;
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

    // Answers each modal dialog that a step opens: keeps its title and texts (Mono's message box
    // keeps its text in msgbox_text), lets act see it in its modal loop, then closes it.
    sealed class Dialogs
    {
        public readonly List<Form> Forms = new List<Form>();
        public readonly List<string> Texts = new List<string>();
        public IEnumerable<string> Titles => Forms.Select(f => f.Text);

        public static Dialogs During(Action step, Action<Form> act = null)
        {
            Dialogs d = new Dialogs();
            using (Timer timer = new Timer { Interval = 50 })
            {
                timer.Tick += (s, e) =>
                {
                    foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f.Modal && f.Visible && !d.Forms.Contains(f)).ToList())
                    {
                        d.Forms.Add(f);
                        d.Texts.Add(f.Text + "\n" + f.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance)?.GetValue(f));
                        f.BeginInvoke((Action)(() =>
                        {
                            act?.Invoke(f);
                            if (!f.IsDisposed && f.DialogResult == DialogResult.None)
                                f.DialogResult = DialogResult.Yes;
                        }));
                    }
                };
                timer.Start();
                step();
            }
            return d;
        }
    }
}

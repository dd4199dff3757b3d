// Helpers shared by the PelbeZo tests: the portal stand-in, and closing the dialogs that the code
// under test opens.
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;

// Config is static: tests that set it must not run side by side.
[assembly: Xunit.CollectionBehavior(DisableTestParallelization = true)]

namespace PelbeZo.Tests
{
	// stubs/portal/server.py on a free port, serving a copy of its data that a test may change.
	public sealed class Portal : IDisposable
	{
		public readonly string Data = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
		public readonly int Port;
		readonly Process server;

		public Portal()
		{
			string stubs = Path.GetFullPath(AppDomain.CurrentDomain.BaseDirectory + "/../../../../../stubs/portal");
			Process.Start("cp", "-r \"" + stubs + "/data\" \"" + Data + "\"").WaitForExit();
			server = Process.Start(new ProcessStartInfo("python3", "\"" + stubs + "/server.py\" --port 0 --ftp-port -1 --data \"" + Data + "\"") { UseShellExecute = false, RedirectStandardOutput = true });
			Port = int.Parse(Regex.Match(server.StandardOutput.ReadLine(), @":(\d+),").Groups[1].Value);
		}

		public void Dispose()
		{
			server.Kill();
			Directory.Delete(Data, true);
		}
	}

	// Closes every modal dialog (message box or form) shown on this thread while it lives, and
	// keeps their titles.
	public sealed class Dialogs : IDisposable
	{
		public readonly List<string> Titles = new List<string>();
		readonly Timer timer = new Timer { Interval = 100 };

		public Dialogs()
		{
			timer.Tick += (s, e) =>
			{
				foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f.Modal).ToList())
				{
					Titles.Add(f.Text);
					f.Close();
				}
			};
			timer.Start();
		}

		public void Dispose()
		{
			timer.Dispose();
		}
	}
}

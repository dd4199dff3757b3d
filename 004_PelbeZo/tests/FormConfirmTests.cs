using System.Diagnostics;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using Xunit;

namespace PelbeZo.Tests
{
	public class FormConfirmTests
	{
		[Fact]
		public void UpdateFetchesThePackageExtractsItIntoTmpAndStartsUpdateExe()
		{
			// A program folder of its own, holding Update.exe and, for the PelbeZo.exe that
			// Update.exe restarts, a script that notes its arguments.
			string appPath = FormMain.AppPath, dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
			Directory.CreateDirectory(dir);
			File.Copy(appPath + "/Update.exe", dir + "/Update.exe");
			File.WriteAllText(dir + "/PelbeZo.exe", "#!/bin/sh\ncd \"$(dirname \"$0\")\" && echo \"$@\" > args && mv args restarted.txt\n");
			Process.Start("chmod", "+x \"" + dir + "/PelbeZo.exe\"").WaitForExit();
			FormMain.AppPath = dir;
			try
			{
				using (new Portal())
				using (new Dialogs())
				using (FormConfirm form = new FormConfirm())
				{
					form.Show();
					using (Dialogs dialogs = new Dialogs())
					{
						form.ButtonSysUpdate.PerformClick();
						Assert.Empty(dialogs.Titles);
					}
					Assert.Equal(DialogResult.OK, form.DialogResult);
				}
				Assert.True(File.Exists(dir + "/tmp/readme.txt"));
				// Update.exe waits two seconds, copies tmp over the program folder, removes DL
				// and tmp, and restarts the program with "1".
				for (int i = 0; i < 600 && !File.Exists(dir + "/restarted.txt"); i++)
				{
					Thread.Sleep(100);
				}
				Assert.Equal("1\n", File.ReadAllText(dir + "/restarted.txt"));
				Assert.True(File.Exists(dir + "/readme.txt"));
				Assert.False(Directory.Exists(dir + "/tmp"));
			}
			finally
			{
				FormMain.AppPath = appPath;
				Directory.Delete(dir, true);
			}
		}
	}
}

using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class ProcessCheckTests
    {
        [Fact]
        public void ARunningCadProgramIsNamedAndNothingIsWritten()
        {
            string bin = Temp();
            object before = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY).GetValue(Config.LAST_UPDATE);
            // Copies of a native program named like two of the CAD programs (Mono names a process by its file).
            var cads = new[] { "BELRETO", "ArchiCAD" }.Select(n =>
            {
                Sh("cp /bin/sleep " + bin + "/" + n).WaitForExit();
                return Process.Start(new ProcessStartInfo(bin + "/" + n, "60") { UseShellExecute = false });
            }).ToList();
            try
            {
                using (var cad = new Cad("BELRETO11"))
                using (new Portal())
                using (var dialogs = new Dialogs())
                using (var form = new FormMain())
                {
                    var list = DataUpdateTests.Listed(form);
                    foreach (ListViewItem i in list.Items)
                        i.Checked = true;
                    Call(form, "button_DataUpdate_Click", null, EventArgs.Empty);
                    Assert.Contains(dialogs.Texts, t => t.Contains("BELRETO,\r\nArchiCAD,\r\nが起動中の為、更新を実行できません。"));
                    Assert.Empty(list.Items);
                    Assert.False(Directory.Exists(cad.Dir + "/BELRETO11/Library/StandIn"));
                    Assert.False(Directory.Exists(FormMain.AppPath + "/" + Config.DLDATADIR));
                    Assert.Equal(before, Registry.CurrentUser.OpenSubKey(Config.SYSREGKEY).GetValue(Config.LAST_UPDATE));
                }
            }
            finally
            {
                cads.ForEach(p => p.Kill());
                Directory.Delete(bin, true);
            }
        }
    }
}

using System;
using System.IO;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    // The check lies behind the system plan, which the portal reports as ended: the test starts
    // where button_Systemplanrikcad_Click goes on once Config.zenlalor_auth holds.
    public class BelretoVerCheckTests
    {
        [Theory]
        [InlineData(2023, true)]   // older than the date file's 2024/03/01
        [InlineData(2025, false)]
        public void UpdaterIsOfferedWhenTheInstalledProgramIsOlderThanTheDateFile(int year, bool offered)
        {
            var dir = Temp();
            var exe = Path.Combine(dir, "BELRETO.exe");
            File.WriteAllText(exe, "");
            File.SetLastWriteTime(exe, new DateTime(year, 1, 1));
            // As the installer registers it; RegGetValue drops the first character of a path without a drive letter.
            Registry.ClassesRoot.CreateSubKey(SoftContents.SOFTREGKEY(3) + "\\" + Config.RC10SHELLREGKEY).SetValue("", "\"/" + exe + "\",0");
            Config.usesoft = SoftContents.SOFTNAME(3);
            try
            {
                using (new Portal())
                using (var main = new FormMain())
                using (var fv = new FormBELRETOVerCheck())
                {
                    Dialogs.During(main.Show);
                    bool shown = !offered;
                    string text = null;
                    fv.GmChk = false;
                    using (new Dialogs(f => { shown = fv.GroupBox_DL.Visible; text = fv.Label.Text; }))
                        fv.ShowDialog(main);
                    Assert.Equal(offered, shown);
                    Assert.Equal(!offered, text == "このコンピュータにインストールされているRIKCADは最新です。");
                }
            }
            finally
            {
                Config.usesoft = "";
                Directory.Delete(dir, true);
            }
        }

        // The notice link that the data check shows when the date file is newer opens the check forced.
        [Fact]
        public void NoticeLinkOffersTheUpdaterAtOnce()
        {
            using (var main = new FormMain())
            {
                Dialogs.During(main.Show);
                bool shown = false;
                Dialogs.During(() => Raise(Get<LinkLabel>(main, "linkLabelGMDL"), "OnLinkClicked", new LinkLabelLinkClickedEventArgs(null)),
                    f => shown = ((FormBELRETOVerCheck)f).GroupBox_DL.Visible);
                Assert.True(shown);
            }
        }

        // The download's next step after the save dialog, into a folder that is not there.
        [Fact]
        public void AFailedDownloadIsReportedNotFinished()
        {
            using (new Portal())
            using (var dialogs = new Dialogs())
            using (var fv = new FormBELRETOVerCheck { GmChk = true })
            {
                fv.Show();
                Set(fv, "downloadfilepath", Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "BELRETO10JPN-Update.exe"));
                bool done = false;
                fv.BackgroundWorker.RunWorkerCompleted += (s, e) => done = true;
                fv.BackgroundWorker.RunWorkerAsync();
                while (!done)
                    Application.DoEvents();
                Assert.Contains(dialogs.Texts, t => t.Contains("データダウンロード"));
                Assert.NotEqual("ファイルのダウンロード完了しました。", fv.Label_p.Text);
            }
        }
    }
}

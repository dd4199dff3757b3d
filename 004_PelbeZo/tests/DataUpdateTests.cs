using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace PelbeZo.Tests
{
    public class DataUpdateTests
    {
        // The form shown, its list filled as the data check fills it behind the support check.
        internal static ListView Listed(FormMain form)
        {
            Config.usesoft = "BELRETO11";
            form.Show();
            int soft = new SoftContents().Check(Config.usesoft);
            PortalFixture.Call(form, "Install_Check", soft);
            PortalFixture.Call(form, "DataChk_View", soft);
            return PortalFixture.Find<ListView>(form, "listView_Data");
        }

        [Fact]
        public void InstallsTheCheckedItemAndRecordsTheLastUpdate()
        {
            string dir = PortalFixture.Install("BELRETO11"), rc = dir + "/BELRETO11";
            object before = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY).GetValue(Config.LAST_UPDATE);
            var form = new FormMain();
            try
            {
                using (new PortalFixture())
                using (var dialogs = new Dialogs())
                {
                    var list = Listed(form);
                    list.Items.Cast<ListViewItem>().Single(i => i.Text == "スタンドイン部品ライブラリ").Checked = true;

                    PortalFixture.Call(form, "button_DataUpdate_Click", null, EventArgs.Empty);
                    Assert.Contains(dialogs.Texts, t => t.Contains("アップデートを完了しました"));
                    Assert.True(File.Exists(rc + "/Library/StandIn/StandIn.lcf"));
                    Assert.False(File.Exists(rc + "/Template/standin.tpl"));
                    Assert.Equal(3, list.Items.Count);
                    Assert.Equal(Config.lastupdate, Registry.CurrentUser.OpenSubKey(Config.SYSREGKEY).GetValue(Config.LAST_UPDATE));
                    Assert.Equal("最終アップデート：" + Config.lastupdate, PortalFixture.Find<Label>(form, "Label_LastUpdate").Text);
                }
            }
            finally
            {
                form.Dispose();
                PortalFixture.Uninstall(dir, "BELRETO11");
                using (var key = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY))
                    if (before == null) key.DeleteValue(Config.LAST_UPDATE, false); else key.SetValue(Config.LAST_UPDATE, before);
            }
        }
    }
}

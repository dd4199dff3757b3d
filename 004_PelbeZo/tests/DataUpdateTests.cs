using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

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
            Call(form, "Install_Check", soft);
            Call(form, "DataChk_View", soft);
            return Get<ListView>(form, "listView_Data");
        }

        [Fact]
        public void InstallsTheCheckedItemAndRecordsTheLastUpdate()
        {
            using (var cad = new Cad("BELRETO11"))
            using (new Portal())
            using (var dialogs = new Dialogs())
            using (var form = new FormMain())
            {
                string rc = cad.Dir + "/BELRETO11";
                var list = Listed(form);
                list.Items.Cast<ListViewItem>().Single(i => i.Text == "スタンドイン部品ライブラリ").Checked = true;

                Call(form, "button_DataUpdate_Click", null, EventArgs.Empty);
                Assert.Contains(dialogs.Texts, t => t.Contains("アップデートを完了しました"));
                Assert.True(File.Exists(rc + "/Library/StandIn/StandIn.lcf"));
                Assert.False(File.Exists(rc + "/Template/standin.tpl"));
                Assert.Equal(3, list.Items.Count);
                Assert.Equal(Config.lastupdate, Registry.CurrentUser.OpenSubKey(Config.SYSREGKEY).GetValue(Config.LAST_UPDATE));
                Assert.Equal("最終アップデート：" + Config.lastupdate, Get<Label>(form, "Label_LastUpdate").Text);
            }
        }
    }
}

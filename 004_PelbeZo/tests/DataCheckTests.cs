using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class DataCheckTests
    {
        [Fact]
        public void StopsAtTheSupportCheckThenListsTheContentsByGroupAndDeletesOnlyUnderTheInstallFolder()
        {
            using (var cad = new Cad("BELRETO11"))
            using (var portal = new Portal())
            using (var dialogs = new Dialogs())
            using (var form = new FormMain())
            {
                string dir = cad.Dir, rc = dir + "/BELRETO11";
                string[] doomed = { rc + "/Library/StandIn/Old.lcf", rc + "/Library/StandIn/Excluded.lcf", dir + "/PRESEN/Data/old.prs" };
                Directory.CreateDirectory(rc + "/Library/StandIn");
                Directory.CreateDirectory(dir + "/PRESEN/Data");
                foreach (string f in doomed.Concat(new[] { dir + "/Outside.lcf" }))
                    File.WriteAllText(f, "");
                // One removal of the test's own data points above the install folder.
                portal.Edit("deletes.json", "{\"product\": \"belreto\",",
                    "{\"product\": \"belreto\", \"supersessionId\": \"0\", \"pathToRemove\": \"../Outside.lcf\"}, {\"product\": \"belreto\",");
                Config.usesoft = "BELRETO11";
                form.Show();
                var list = Get<ListView>(form, "listView_Data");
                Call(form, "button_DataChk_Click", null, EventArgs.Empty);
                Assert.Empty(list.Items);
                Assert.Contains(dialogs.Texts, t => t.Contains("『プレミアムサポート』の期限がきれています"));

                // The click's next step once the support contract is in force.
                Call(form, "DataChk_View", new SoftContents().Check("BELRETO11"));
                Assert.Equal(new[] { "【テンプレート】スタンドイン標準テンプレート: テンプレート", "スタンドインプレゼン素材: オリジナル",
                    "スタンドイン物件オブジェクト: 物件管理", "スタンドイン部品ライブラリ: ライブラリ" },
                    list.Items.Cast<ListViewItem>().Select(i => i.Text + ": " + i.Group.Header).OrderBy(s => s));
                Assert.All(doomed, f => Assert.False(File.Exists(f), f));
                Assert.True(File.Exists(dir + "/Outside.lcf"));

                // With nothing new on the service the check stops, and the list lays out what it holds again.
                portal.Edit("updates.json", "\"product\": \"", "\"product\": \"retired-");
                Call(form, "DataChk_View", new SoftContents().Check("BELRETO11"));
                Assert.Contains(dialogs.Texts, t => t.Contains("最新データはありません"));
                list.Items.Add("x");
                Assert.NotEqual(0, list.Items[0].Bounds.Height);
            }
        }
    }
}

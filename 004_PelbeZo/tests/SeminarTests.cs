using System.Linq;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class SeminarTests
    {
        [Fact]
        public void ABranchListsItsComingSeminarsFromTheFeedsQuery()
        {
            using (new Portal())
            using (new Dialogs())
            using (FormMain f = new FormMain())
            {
                f.Show();
                ComboBox branch = Get<ComboBox>(f, "comboBox_shiten");
                Assert.Equal("東京", branch.Items[2]);
                branch.SelectedIndex = 2;

                // The feed also holds a past Tokyo seminar and other branches' seminars.
                ListViewItem row = Assert.Single(Get<ListView>(f, "listView_Seminar").Items.Cast<ListViewItem>());
                Assert.Equal("東京", row.SubItems[1].Text);
                Assert.Equal("BELRETO 基礎講座", row.SubItems[2].Text);
                Assert.Equal("https://www.member-portal.example/seminar/1001.html", row.SubItems[0].Tag);
            }
        }
    }
}

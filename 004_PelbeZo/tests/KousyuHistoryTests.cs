using System;
using System.Linq;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class KousyuHistoryTests
    {
        [Fact]
        public void TheCourseHistoryFillsItsListsAndTheRemainingDays()
        {
            using (Portal portal = new Portal())
            {
                string in10 = DateTime.Today.AddDays(10).ToString("yyyy-MM-dd"), in5 = DateTime.Today.AddDays(5).ToString("yyyy-MM-dd");
                // The course ending sooner has no sessions left, so it raises no notice.
                portal.Edit("users.json", "\"courses\": []", "\"courses\": [{\"purchaseDate\": \"2025-04-01\", \"expirationDate\": \"" + in10 + "\", \"remainingOnsite\": \"1\", \"remainingShowroom\": \"0\"}, " +
                    "{\"purchaseDate\": \"2025-06-01\", \"expirationDate\": \"" + in5 + "\", \"remainingOnsite\": \"0\", \"remainingShowroom\": \"0\"}]");
                portal.Edit("users.json", "\"attendances\": []", "\"attendances\": [{\"attendedDate\": \"2025-05-20\", \"courseName\": \"ショールーム講習\"}]");
                using (FormMain f = new FormMain())
                {
                    Dialogs.During(f.Show);
                    var courses = Get<ListView>(f, "listViewKousyu01").Items.Cast<ListViewItem>().ToList();
                    Assert.Equal(2, courses.Count);
                    Assert.Equal(new[] { "", "2025/04/01", DateTime.Today.AddDays(10).ToString("yyyy/MM/dd"), "1", "0" }, courses[0].SubItems.Cast<ListViewItem.ListViewSubItem>().Select(s => s.Text));
                    ListViewItem attended = Assert.Single(Get<ListView>(f, "listViewKousyu02").Items.Cast<ListViewItem>());
                    Assert.Equal(new[] { "", "2025/05/20", "ショールーム講習" }, attended.SubItems.Cast<ListViewItem.ListViewSubItem>().Select(s => s.Text));

                    Label zan = Get<Label>(f, "label_kousyuzan");
                    Assert.True(zan.Visible);
                    Assert.Equal("期限が残り10日の講習があります。", zan.Text);
                    // The history page hands the remaining days to FormKousyuLimit, which shows them.
                    string shown = null;
                    var history = Dialogs.During(() => Raise(Get<Button>(f, "button_History"), "OnClick", EventArgs.Empty), d => shown = Get<Label>(d, "label_kigen").Text);
                    Assert.Equal("10", ((FormKousyuLimit)Assert.Single(history.Forms)).zanday);
                    Assert.Equal("講習受講期限まであと10日です。", shown);
                    Assert.Equal(1, Get<TabControl>(f, "tabControlHistory").SelectedIndex);

                }
            }
        }
    }
}

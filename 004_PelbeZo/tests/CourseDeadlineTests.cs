using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class CourseDeadlineTests
    {
        [Fact]
        public void HistoryPageShowsTheDaysLeftFromTheCourseHistory()
        {
            using (var main = new FormMain())
            {
                Dialogs.During(main.Show);
                // What the course history fetch leaves on the home page when a course is near its end.
                var zan = Get<Label>(main, "label_kousyuzan");
                zan.Tag = 12;
                zan.Visible = true;
                string shown = null;
                Dialogs.During(() => Click(main, "button_History"), f => shown = Get<Label>(f, "label_kigen").Text);
                Assert.Equal("講習受講期限まであと12日です。", shown);
                Assert.Equal(1, Get<TabControl>(main, "tabControlHistory").SelectedIndex);
            }
        }
    }
}

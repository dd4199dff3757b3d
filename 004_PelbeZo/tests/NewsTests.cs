using System;
using System.Linq;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class NewsTests
    {
        [Fact]
        public void ACategoryFillsTheSixSlotsMarksNewItemsAndHandsAllToTheMoreLink()
        {
            using (Portal portal = new Portal())
            {
                // Eight education items: the newest published an hour ago, the others weeks apart.
                DateTimeOffset now = DateTimeOffset.Now.ToOffset(TimeSpan.FromHours(9));
                string[] titles = Enumerable.Range(1, 8).Select(i => "講習のお知らせ" + i).ToArray();
                portal.Edit("rss/education.json", "\"items\": [", "\"items\": [" + string.Concat(titles.Select((t, i) =>
                    "{\"title\": \"" + t + "\", \"link\": \"https://www.member-portal.example/news/education/" + i + ".html\", \"date\": \"" + now.AddHours(-1).AddDays(-20 * i).ToString("yyyy-MM-ddTHH:mm:sszzz") + "\"},")));
                using (FormMain f = new FormMain())
                {
                    Dialogs.During(() =>
                    {
                        f.Show();
                        Raise(Get<Button>(f, "Button_News"), "OnClick", EventArgs.Empty);
                        Get<RadioButton>(f, "radioButton_category02").Checked = true;
                    });

                    for (int i = 1; i <= 6; i++)
                        Assert.Equal(titles[i - 1], Get<Label>(f, "label_newsTitle0" + i).Text);
                    Assert.Equal(now.AddHours(-1).ToString("yyyy年M月d日"), Get<Label>(f, "label_newsDate01").Text);
                    Assert.Equal("https://www.member-portal.example/news/education/0.html", Get<Label>(f, "label_newsTitle01").Tag);
                    Assert.True(Get<Label>(f, "label_new01").Visible);
                    Assert.False(Get<Label>(f, "label_new02").Visible);

                    var more = Dialogs.During(() => Raise(Get<Label>(f, "label_morelink"), "OnClick", EventArgs.Empty));
                    Assert.Equal(titles.Concat(new[] { "オンライン講習の受付を開始しました" }), ((FormNewsMore)Assert.Single(more.Forms)).items.Select(n => n.Title.Text));
                }
            }
        }

        // The home screen marks the news unread when the newest item is not older than the last
        // click; on a Japanese machine 9 o'clock is written 9:00:00 and 10 o'clock 10:00:00.
        [Fact]
        public void TheUnreadMarkFollowsTheTimesNotTheirText()
        {
            var culture = System.Threading.Thread.CurrentThread.CurrentCulture;
            System.Threading.Thread.CurrentThread.CurrentCulture = new System.Globalization.CultureInfo("ja-JP");
            try
            {
                using (new Dialogs())
                using (FormMain f = new FormMain())
                {
                    f.Show();
                    Config.newsclick_lastDatetime = DateTime.Today.AddHours(10).ToString();
                    foreach (int hour in new[] { 9, 11 })
                    {
                        Set(f, "NewsRSS_LastUpdatedTime", DateTime.Today.AddHours(hour));
                        Call(f, "TopMenuDesign");
                        Assert.Equal(hour > 10, Get<Button>(f, "Button_NewsOLD").Text.Contains("未読"));
                    }
                }
            }
            finally
            {
                System.Threading.Thread.CurrentThread.CurrentCulture = culture;
            }
        }
    }
}

using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Xunit;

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
                List<Tuple<Form, string>> dialogs;
                using (FormMain f = Ui.Open(out dialogs))
                {
                    Ui.Raise(Ui.Get<Button>(f, "Button_News"), "OnClick", EventArgs.Empty);
                    Ui.Get<RadioButton>(f, "radioButton_category02").Checked = true;

                    for (int i = 1; i <= 6; i++)
                        Assert.Equal(titles[i - 1], Ui.Get<Label>(f, "label_newsTitle0" + i).Text);
                    Assert.Equal(now.AddHours(-1).ToString("yyyy年M月d日"), Ui.Get<Label>(f, "label_newsDate01").Text);
                    Assert.Equal("https://www.member-portal.example/news/education/0.html", Ui.Get<Label>(f, "label_newsTitle01").Tag);
                    Assert.True(Ui.Get<Label>(f, "label_new01").Visible);
                    Assert.False(Ui.Get<Label>(f, "label_new02").Visible);

                    var more = Ui.Closing(() => Ui.Raise(Ui.Get<Label>(f, "label_morelink"), "OnClick", EventArgs.Empty));
                    Assert.Equal(titles.Concat(new[] { "オンライン講習の受付を開始しました" }), ((FormNewsMore)Assert.Single(more).Item1).items.Select(n => n.Title.Text));
                }
            }
        }
    }
}

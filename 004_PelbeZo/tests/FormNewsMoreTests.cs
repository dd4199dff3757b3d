using System;
using System.Linq;
using System.ServiceModel.Syndication;
using System.Windows.Forms;
using Xunit;

namespace PelbeZo.Tests
{
    public class FormNewsMoreTests
    {
        static SyndicationItem Item(string title, string link, DateTime date) =>
            new SyndicationItem(title, "", new Uri(link)) { PublishDate = date };

        [Fact]
        public void ListsTheDateAndTitleOfEveryItemAndAClickOpensThatItemsLink()
        {
            using (FormNewsMore f = new FormNewsMore())
            {
                f.items = new[] { Item("一件目", "http://news.test/1", new DateTime(2015, 7, 22)), Item("二件目", "http://news.test/2", new DateTime(2016, 1, 5)) };
                f.Show();
                ListView list = TestHelpers.Get<ListView>(f, "listView_News");
                Assert.Equal(new[] { "2015年7月22日 一件目", "2016年1月5日 二件目" }, list.Items.Cast<ListViewItem>().Select(i => i.Text + " " + i.SubItems[1].Text));

                // Opened as FormMain opens its links, tagged with the news panel.
                var opened = TestHelpers.Opener("http://news.test/2?utm_source=no00000000&utm_medium=link&utm_content=panel_News&utm_campaign=PelbeZo");
                list.Items[1].Selected = true;
                TestHelpers.Raise(list, "OnClick", EventArgs.Empty);
                Assert.True(opened());
            }
        }
    }
}

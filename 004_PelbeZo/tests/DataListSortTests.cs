using System.Linq;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class DataListSortTests
    {
        // Rows stand for a data check's result, which an ended contract never lets through.
        [Theory]
        [InlineData(false)]
        [InlineData(true)]
        public void OneHeaderClickSortsTheDataListOnce(bool seminarSortedBefore)
        {
            using (new Portal())
            using (new Dialogs())
            using (FormMain f = new FormMain())
            {
                f.Show();
                ListView list = Get<ListView>(f, "listView_Data");
                foreach (string name in new[] { "b", "c", "a" })
                    list.Items.Add(new ListViewItem(new[] { name, "システム", "1KB", "2024/01/01" }));
                if (seminarSortedBefore)
                    Raise(Get<ListView>(f, "listView_Seminar"), "OnColumnClick", new ColumnClickEventArgs(1));

                // A new column keeps the descending order the list opens with.
                Raise(list, "OnColumnClick", new ColumnClickEventArgs(0));
                Assert.Equal(new[] { "c", "b", "a" }, list.Items.Cast<ListViewItem>().Select(i => i.Text));
            }
        }
    }
}

using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace PelbeZo.Tests
{
    public class FormWorkThumbnailTests
    {
        [Fact]
        public void PagesThroughTheListAndHandsTheDetailTheClickedIndex()
        {
            // 45 works: pages of 20, 20 and 5. Their images are not served: blank thumbnails.
            string list = string.Concat(Enumerable.Range(0, 45).Select(i => "http://127.0.0.1:9/w" + i + "/\r\n"));
            using (Portal portal = new Portal())
            using (FormWorkThumbnail f = new FormWorkThumbnail())
            {
                System.IO.File.WriteAllText(portal.Data + "/files/files.cad-host.example/works/sample/worklist.txt", list);
                f.Show();
                Label page = TestHelpers.Get<Label>(f, "label_page");
                Assert.Equal(45, FormWorkThumbnail.workid.Count);
                Assert.Equal("1 / 3", page.Text);

                TestHelpers.Click(f, "button_next");
                Assert.Equal("2 / 3", page.Text);

                FormWorkDetail detail = null;
                int index = -1;
                Dialogs.During(() => TestHelpers.Raise(f.Controls.Find("pictureBox_work03", true).Single(), "OnClick", System.EventArgs.Empty), d =>
                {
                    detail = (FormWorkDetail)d;
                    index = detail.pictureindex;
                    detail.pictureindex = 41;   // as if stepped on to work 42
                    TestHelpers.Click(detail, "Button_close");
                });
                Assert.Equal(22, index);
                Assert.Equal(45, detail.allworksu);
                Assert.True(detail.sample_flg);
                // The page the detail reports (41 / 20 + 1) is shown, with its five works.
                Assert.Equal("3 / 3", page.Text);
                Assert.Equal(new object[] { 40, 41, 42, 43, 44 }, TestHelpers.Get<FlowLayoutPanel>(f, "flowLayoutPanel_works").Controls.Cast<Control>().Select(c => c.Tag));
                Assert.False(TestHelpers.Get<Button>(f, "button_next").Enabled);
            }
        }

        // A work taller than half the screen and narrow is shown at twice its own size.
        [Fact]
        public void TheDetailDoublesATallNarrowWork()
        {
            int height = Screen.PrimaryScreen.Bounds.Height;
            using (FormWorkDetail detail = new FormWorkDetail())
            {
                PictureBox box = TestHelpers.Get<PictureBox>(detail, "pictureBox_image");
                box.Image = new System.Drawing.Bitmap(10, height);
                TestHelpers.Call(detail, "pictureBox_LoadCompleted", box, new System.ComponentModel.AsyncCompletedEventArgs(null, false, null));
                Assert.Equal(new System.Drawing.Size(20, 2 * height), box.Size);
            }
        }
    }
}

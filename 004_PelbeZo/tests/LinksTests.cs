using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class LinksTests
    {
        [Fact]
        public void PageLinkOpensWithTheUsersTrackingAndTheBackArrowReturnsHome()
        {
            using (new Dialogs())
            using (var main = new FormMain())
            {
                main.Show();
                Call(main, "TopMenuDesign"); // the home screen
                Config.userid = "demo01"; // as the sign-in stores it
                Click(main, "Button_Educate");
                Assert.True(Get<Panel>(main, "panel_Educate").Visible);
                Assert.False(Get<Panel>(main, "panel_Home").Visible);
                var started = Opener("http://www.vendor.example/education/cadope.html?utm_source=demo01&utm_medium=link&utm_content=panel_Educate&utm_campaign=PelbeZo");
                Click(main, "label_CADopeLink");
                Assert.True(started());
                Click(main, "PictureBox_BackArrow");
                Assert.True(Get<Panel>(main, "panel_Home").Visible);
                Assert.False(Get<Panel>(main, "panel_Educate").Visible);
                Assert.False(Get<PictureBox>(main, "PictureBox_BackArrow").Visible);
            }
        }
    }
}

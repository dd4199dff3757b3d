using System;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class LearningTests
    {
        [Fact]
        public void VideoListOpensTheChosenVideoAndHandsOnAManualDownload()
        {
            using (new Dialogs())
            using (var main = new FormMain())
            {
                main.Show();
                Call(main, "TopMenuDesign"); // the home screen
                Click(main, "button_MoveSeminar");
                Assert.True(Get<Panel>(main, "panel_MovieLineup").Visible);
                Call(main, "TopMenuDesign"); // home again hides it
                Assert.False(Get<Panel>(main, "panel_MovieLineup").Visible);
                Click(main, "button_MoveSeminar");
                Click(main, "btnMovie_ParsLvupRC");
                var list = Get<Panel>(main, "panel_MovieList");
                Assert.True(list.Visible);
                Assert.Equal(-538, list.AutoScrollPosition.Y);
                string movie = null;
                Dialogs.During(() => Click(main, "pb_Rendering01"), f => movie = f.GetType().Name + " " + ((FormMovie)f).movieurl);
                Assert.Equal("FormMovie https://player.vimeo.com/video/199111455", movie);
                // The manual is handed to the desktop, which downloads it from the file host.
                var started = Opener("http://www.rikcorp.example/premiummovie/manual/Manual_Tatemono.zip");
                Click(main, "btManualDL_Tatemono");
                Assert.True(started());
            }
        }
    }
}

using System;
using System.Drawing;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class WindowTests
    {
        [Fact]
        public void HeaderDragMovesTheBorderlessWindowAndCloseClosesIt()
        {
            using (new Dialogs())
            {
                var main = new FormMain();
                main.Show();
                Call(main, "TopMenuDesign"); // the home screen
                main.Location = new Point(100, 100);
                var header = Get<PictureBox>(main, "PictureBox_Header");
                Raise(header, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0));
                Raise(header, "OnMouseMove", new MouseEventArgs(MouseButtons.Left, 0, 40, 25, 0));
                Raise(header, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, 90, 90, 0));
                Assert.Equal(new Point(130, 115), main.Location);
                Click(main, "Button_Educate");
                Click(main, "PictureBox_Logo");
                Assert.True(Get<Panel>(main, "panel_Home").Visible);
                Click(main, "Button_close");
                Assert.True(main.IsDisposed);
            }
        }
    }
}

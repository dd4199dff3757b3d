using System;
using System.Drawing;
using System.Windows.Forms;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class KeyUpdateTests
    {
        [Fact]
        public void KeyUpdateStartsTheToolFromTheFileHost()
        {
            using (var main = new FormMain())
            {
                Dialogs.During(main.Show);
                var started = Opener("http://tools.example/lisencemng-tool/LicenseManager-Tool-JPN.exe");
                Color during = Color.Empty;
                Dialogs.During(() => Click(main, "Button_Keyup"), f =>
                {
                    if (f is FormDongleUpdate d)
                    {
                        during = Get<Panel>(main, "panel_Autoup").BackColor;
                        Raise(d.button_UpdateToolDL, "OnClick", EventArgs.Empty);
                    }
                });
                Assert.True(started());
                Assert.Equal(Color.Silver, during);
                Assert.Equal(SystemColors.Control, Get<Panel>(main, "panel_Autoup").BackColor);
            }
        }
    }
}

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
                main.Show();
                var started = Opener("http://tools.example/lisencemng-tool/LicenseManager-Tool-JPN.exe");
                Color during = Color.Empty;
                using (OnNextDialog(f =>
                {
                    during = Get<Panel>(main, "panel_Autoup").BackColor;
                    using (OnNextDialog(error => { }))
                        Raise(((FormDongleUpdate)f).button_UpdateToolDL, "OnClick", EventArgs.Empty);
                }))
                    Click(main, "Button_Keyup");
                Assert.True(started());
                Assert.Equal(Color.Silver, during);
                Assert.Equal(SystemColors.Control, Get<Panel>(main, "panel_Autoup").BackColor);
            }
        }
    }
}

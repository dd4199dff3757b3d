using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace PelbeZo.Tests
{
    public class FormSystemPlanTests
    {
        static object StoredKey()
        {
            using (RegistryKey k = Registry.CurrentUser.OpenSubKey(Config.SYSREGKEY))
                return k?.GetValue(Config.S_PROTECTKEYNO);
        }

        // The key list downloaded from the portal stand-in holds no key.
        static void AssertRefused(string keyno)
        {
            using (new Portal())
            using (FormSystemPlan f = new FormSystemPlan())
            {
                object stored = StoredKey();
                f.Show();
                TestHelpers.Get<TextBox>(f, "textBox_keyno").Text = keyno;

                var dialogs = Dialogs.During(() => TestHelpers.Click(f, "button_ok"));

                Assert.Equal(new[] { "システムプラン認証エラー" }, dialogs.Titles);
                Assert.Contains("認証できませんでした", dialogs.Texts.Single());
                Assert.True(f.Visible);
                Assert.Null(Config.protectkeyno);
                Assert.False(Config.zenlalor_auth);
                Assert.Null(Config.zenlalor_endDate);
                Assert.Equal(stored, StoredKey());
            }
        }

        [Fact]
        public void RefusesAKeyTheDownloadedListDoesNotHold() => AssertRefused("12345678");

        [Fact]
        public void RefusesAnEmptyField() => AssertRefused("");
    }
}

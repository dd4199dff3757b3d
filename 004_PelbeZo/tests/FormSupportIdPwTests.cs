using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace PelbeZo.Tests
{
    // The sign-in at the portal stand-in (through Config's proxy), which knows demo01 / demo-pass.
    public class FormSupportIdPwTests
    {
        [Fact]
        public void OkWithAcceptedCredentialsStoresThemAndSetsAuthReset()
        {
            using (new Portal())
            using (new Dialogs())
            {
                Config.userid = Config.userpw = null; // nothing stored yet
                var form = new FormSupportIdPw();
                form.Show();
                form.Controls["TextBoxUserID"].Text = " demo01 ";
                form.Controls["TextBoxUserPW"].Text = "demo-pass";
                ((Button)form.Controls["ButtonOK"]).PerformClick();

                Assert.True(form.authReset);
                Assert.True(form.IsDisposed);
                Assert.Equal("demo01", Config.userid);
                Assert.Equal("demo-pass", new CodeSettings().DecryptString(Config.userpw));
                Assert.Equal("デモ工務店", Config.companyname);
                Assert.Equal("2024-03-31", Config.support_endDate);
                using (var key = Registry.CurrentUser.OpenSubKey(Config.USERREGKEY))
                {
                    Assert.Equal("demo01", key.GetValue(Config.U_USERID));
                    Assert.Equal(Config.userpw, key.GetValue(Config.U_USERPW));
                }
            }
        }

        [Fact]
        public void RefusedSignInShowsTheErrorAndLeavesAuthResetFalse()
        {
            using (new Portal())
            using (var form = new FormSupportIdPw())
            {
                string oldUserpw = Config.userpw;
                form.Show();
                form.Controls["TextBoxUserID"].Text = "demo01";
                form.Controls["TextBoxUserPW"].Text = "wrong";
                var shown = Dialogs.During(((Button)form.Controls["ButtonOK"]).PerformClick).Texts;

                Assert.False(form.authReset);
                Assert.Contains(shown, text => text.Contains("入力されている「ユーザーIDとパスワード」"));
                Assert.Equal(oldUserpw, Config.userpw);
            }
        }
    }
}

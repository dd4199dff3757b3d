using System;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;
using static PelbeZo.Tests.TestHelpers;

namespace PelbeZo.Tests
{
    public class FormConfigTests
    {
        [Fact]
        public void SavesTheSettingsAndShowsThemAgainButRefusesAMissingSoftwareOrFolder()
        {
            string[] shown = null;
            Action<FormConfig> step = null;
            try
            {
                using (var cad = new Cad("BELRETO11"))
                using (var dialogs = new Dialogs(f => { if (f is FormConfig c) { step(c); c.ButtonOK.PerformClick(); } }))
                using (var form = new FormMain())
                {
                    string dir = cad.Dir, rc = dir + "/BELRETO11";
                    // Opens the settings as the menu button does, lets edit fill them in, and presses OK.
                    Action<Action<FormConfig>> settings = edit =>
                    {
                        step = edit;
                        Call(form, "button_Sysconfig_Click", null, EventArgs.Empty);
                    };
                    form.Show();
                    settings(c => c.ComboBoxUseSoft.Text = "BELRETO10");
                    settings(c => { c.ComboBoxUseSoft.Text = "BELRETO11"; c.RadioButtonInstlTrgtMANUAL.Checked = true; c.TextBoxInstlTrgt.Text = dir + "/missing"; });
                    Assert.Equal(2, dialogs.Texts.Count(t => t.Contains("インストールされていません") || t.Contains("存在しないディレクトリです")));
                    Assert.Null(Registry.CurrentUser.OpenSubKey(Config.SYSREGKEY)?.GetValue(Config.S_USESOFT));

                    settings(c =>
                    {
                        c.RadioButtonManual.Checked = true;
                        c.TextBoxAddress.Text = "proxy.example";
                        c.TextBoxPort.Text = "8080";
                        c.CheckBoxPrxyReq.Checked = true;
                        c.TextBoxUser.Text = "puser";
                        c.TextBoxPW.Text = "ppass";
                        c.ComboBoxUseSoft.Text = "BELRETO11";
                        c.RadioButtonInstlTrgtMANUAL.Checked = true;
                        c.TextBoxInstlTrgt.Text = rc;
                        c.CheckBoxPlnFileBackup.Checked = true;
                        c.CheckBoxPCRun.Checked = true;
                        c.CheckBoxAlltexture.Checked = true;
                    });
                    var key = Registry.CurrentUser.OpenSubKey(Config.SYSREGKEY);
                    Assert.Equal(new object[] { 3, "proxy.example", "8080", 1, "puser", "ppass", "BELRETO11", 2, rc, 1, 1 },
                        new[] { Config.P_CONNECTTYPE, Config.P_ADDRESS, Config.P_PORT, Config.P_REQUEST, Config.P_USERNAME, Config.P_PASSWORD,
                            Config.S_USESOFT, Config.S_INSTTAGTTYPE, Config.S_INSTTAGTADDRESS, Config.S_PLNBACKUP, Config.S_ALLTEXTURE }.Select(n => key.GetValue(n)));
                    Assert.EndsWith(" -autorun", (string)Registry.CurrentUser.OpenSubKey(Config.AUTORUNREGKEY).GetValue(Config.RIKSYS_AUTORUN));

                    // The next start reads them back.
                    Config.connecttype = Config.installtargettype = 1;
                    Config.padress = Config.pport = Config.pusername = Config.ppassword = Config.usesoft = Config.installtargetAddress = "";
                    Config.preq = Config.plnbackup = Config.pcrun = Config.alltexture = false;
                    Program.LoadConfig();
                    Assert.Equal(new object[] { 3, "proxy.example", "8080", true, "puser", "ppass", "BELRETO11", 2, rc, true, true, true },
                        new object[] { Config.connecttype, Config.padress, Config.pport, Config.preq, Config.pusername, Config.ppassword,
                            Config.usesoft, Config.installtargettype, Config.installtargetAddress, Config.plnbackup, Config.pcrun, Config.alltexture });


                    // Opened again, the form shows what was saved.
                    settings(c =>
                    {
                        shown = new[] { c.RadioButtonManual.Checked, c.CheckBoxPrxyReq.Checked, c.RadioButtonInstlTrgtMANUAL.Checked,
                            c.CheckBoxPlnFileBackup.Checked, c.CheckBoxPCRun.Checked }.Select(b => b.ToString()).Concat(new Control[] {
                            c.TextBoxAddress, c.TextBoxPort, c.TextBoxUser, c.TextBoxPW, c.TextBoxInstlTrgt, c.ComboBoxUseSoft }.Select(t => t.Text)).ToArray();
                        c.ComboBoxUseSoft.Text = "BELRETO10";
                    });
                    Assert.Equal(new[] { "True", "True", "True", "True", "True", "proxy.example", "8080", "puser", "ppass", rc, "BELRETO11" }, shown);
                }
            }
            finally
            {
                Config.installtargettype = (int)INSTTAGTTYPE.AUTO;
            }
        }
    }
}

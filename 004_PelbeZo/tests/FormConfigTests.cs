using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace PelbeZo.Tests
{
    public class FormConfigTests
    {
        [Fact]
        public void SavesTheSettingsAndShowsThemAgainButRefusesAMissingSoftwareOrFolder()
        {
            string dir = PortalFixture.Install("BELRETO11"), rc = dir + "/BELRETO11";
            var saved = Snapshot(Config.SYSREGKEY);
            var run = Snapshot(Config.AUTORUNREGKEY);
            Restore(Config.SYSREGKEY, new Dictionary<string, object>());
            var form = new FormMain();
            string[] shown = null;
            bool busy = false;
            Action<FormConfig> step = null;
            // Opens the settings as the menu button does, lets edit fill them in, and presses OK.
            Action<Action<FormConfig>> settings = edit =>
            {
                step = edit;
                busy = false;
                PortalFixture.Call(form, "button_Sysconfig_Click", null, EventArgs.Empty);
            };
            try
            {
                using (var dialogs = new Dialogs(f =>
                {
                    if (!(f is FormConfig c)) return false;
                    if (!busy && !Application.OpenForms.Cast<Form>().Any(o => o.Visible && o.GetType().Name == "MessageBoxForm"))
                    {
                        busy = true;
                        c.BeginInvoke((Action)(() => { step(c); c.ButtonOK.PerformClick(); }));
                    }
                    return true;
                }))
                {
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
                    });
                    var key = Registry.CurrentUser.OpenSubKey(Config.SYSREGKEY);
                    Assert.Equal(new object[] { 3, "proxy.example", "8080", 1, "puser", "ppass", "BELRETO11", 2, rc, 1 },
                        new[] { Config.P_CONNECTTYPE, Config.P_ADDRESS, Config.P_PORT, Config.P_REQUEST, Config.P_USERNAME, Config.P_PASSWORD,
                            Config.S_USESOFT, Config.S_INSTTAGTTYPE, Config.S_INSTTAGTADDRESS, Config.S_PLNBACKUP }.Select(n => key.GetValue(n)));
                    Assert.EndsWith(" -autorun", (string)Registry.CurrentUser.OpenSubKey(Config.AUTORUNREGKEY).GetValue(Config.RIKSYS_AUTORUN));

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
                form.Dispose();
                Restore(Config.SYSREGKEY, saved);
                Restore(Config.AUTORUNREGKEY, run);
                Config.installtargettype = (int)INSTTAGTTYPE.AUTO;
                PortalFixture.Uninstall(dir, "BELRETO11");
            }
        }

        static Dictionary<string, object> Snapshot(string path)
        {
            using (var key = Registry.CurrentUser.CreateSubKey(path))
                return key.GetValueNames().ToDictionary(n => n, n => key.GetValue(n));
        }

        static void Restore(string path, Dictionary<string, object> values)
        {
            using (var key = Registry.CurrentUser.CreateSubKey(path))
            {
                foreach (string n in key.GetValueNames())
                    key.DeleteValue(n);
                foreach (var v in values)
                    key.SetValue(v.Key, v.Value);
            }
        }
    }
}

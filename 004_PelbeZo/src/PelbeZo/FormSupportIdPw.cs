/*
 * Asks for the support ID and password. OK signs in with them at the API; only when that and the
 * registry write succeed are they kept in Config and under USERREGKEY, and authReset is set for the
 * caller, which reads it after the dialog has closed.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using Microsoft.Win32;

namespace PelbeZo
{
	public partial class FormSupportIdPw : Form
	{
		private bool _authReset;

		public FormSupportIdPw()
		{
			InitializeComponent();
		}

		//プロパティ 認証リセットフラグ（ID・パスワードを保存：true）
		public bool authReset
		{
			get { return _authReset; }
		}

		private void FormSupportIdPw_Load(object sender, EventArgs e)
		{
			// Enter triggers OK.
			this.AcceptButton = this.ButtonOK;
			this.TextBoxUserID.Text = Config.userid;
			CodeSettings cs = new CodeSettings();
			this.TextBoxUserPW.Text = cs.DecryptString(Config.userpw);
		}

		private void ButtonOK_Click(object sender, EventArgs e)
		{
			XElement xmlTree = null;
			DradevoAPI api = new DradevoAPI(this.TextBoxUserPW.Text.Trim(), this.TextBoxUserID.Text.Trim());
			try
			{
				xmlTree = api.Get_WebRestXML(Config.HAPI_BASICURL);
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}

			try
			{
				// The customer sorted last by supersessionId (compared as text) wins; with no
				// customer the old values stay and the credentials are still saved.
				foreach (XElement customer in xmlTree.Elements("customer").OrderBy(c => (string)c.Element("supersessionId")))
				{
					Config.companyname = (string)customer.Element("companyName");
					Config.support_endDate = (string)customer.Element("endDate");
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}

			// Config changes before the registry write, so it holds the new values even if that fails.
			Config.userid = this.TextBoxUserID.Text.Trim();
			CodeSettings cs = new CodeSettings();
			Config.userpw = cs.Encrypt(this.TextBoxUserPW.Text.Trim());
			try
			{
				using (RegistryKey regkey = Registry.CurrentUser.CreateSubKey(Config.USERREGKEY))
				{
					regkey.SetValue(Config.U_USERID, Config.userid);
					regkey.SetValue(Config.U_USERPW, Config.userpw);
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}
			this._authReset = true;
			this.Close();
		}
	}
}

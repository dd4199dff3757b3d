/*
 * Takes the protect-key number for the system plan. The number must be in the key list that
 * Zenlalor_Authentication downloads; only then is it kept in Config.protectkeyno and in the
 * registry, and ZenlalorCredential asks the contract service for Config.zenlalor_auth and
 * Config.zenlalor_endDate, which the caller shows through label_ZenlalorView once this closes.
 * A number that is not listed, or an empty field, is refused with a message and changes nothing.
 */
using System;
using System.Windows.Forms;
using Microsoft.Win32;

namespace PelbeZo
{
	public partial class FormSystemPlan : System.Windows.Forms.Form
	{
		public FormSystemPlan()
		{
			InitializeComponent();
		}

		private void FormSystemPlan_Load(object sender, EventArgs e)
		{
			textBox_keyno.Text = Config.protectkeyno;
		}

		private void button_ok_Click(object sender, EventArgs e)
		{
			string keyno = textBox_keyno.Text.Trim();
			Cursor.Current = Cursors.WaitCursor;

			//キー一覧での認証
			Zenlalor_Authentication za = new Zenlalor_Authentication();
			if (!za.ZenlalorChk(keyno))
			{
				MessageBox.Show("入力されたプロテクトキー番号では認証できませんでした。\r\n番号をご確認の上、もう一度入力して下さい。",
					"システムプラン認証エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning);
				return;
			}

			//プロテクトキーの保存
			Config.protectkeyno = keyno;
			using (RegistryKey reg = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY))
			{
				reg.SetValue(Config.S_PROTECTKEYNO, keyno);
			}

			//契約の確認（zenlalor_auth, zenlalor_endDate）
			FormMain.ZenlalorCredential();
			Close();
		}

		private void button_close_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}

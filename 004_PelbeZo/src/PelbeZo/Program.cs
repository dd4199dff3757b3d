/*
 * The start. It reads the saved settings into Config, acts on the command-line word, compares the
 * published ver.txt with this file's version and offers FormConfirm when it is newer, then runs
 * FormMain. Command-line words: -test (update from the test folder), config (the settings dialog
 * alone), 1 (restarted by Update.exe after an update), -autorun (started at logon: ends quietly
 * when there is nothing newer).
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Reflection;
using System.Text;
using System.Windows.Forms;
using Microsoft.Win32;

namespace PelbeZo
{
	static class Program
	{
		[STAThread]
		static void Main(string[] args)
		{
			if (Start(args.Length > 0 ? args[args.Length - 1] : ""))
			{
				Application.Run(new FormMain());
			}
		}

		// 起動処理。FormMain を開くときは true
		internal static bool Start(string word)
		{
			try
			{
				LoadConfig();
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "設定取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
			Config.testdir = word == "-test" ? "dev_test/" : "";
			if (word == "config")
			{
				Application.Run(new FormConfig());
				return false;
			}
			if (word == "1")
			{
				MessageBox.Show("最新バージョンのシステムへの更新を完了しました。", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information);
				return true;
			}
			// 最新バージョン情報の取得
			string ver, path = FormMain.AppPath + "\\" + Config.VERFILE;
			try
			{
				Download(Config.VERURL, path);
				ver = File.ReadAllText(path, Encoding.GetEncoding("shift_jis"));
				File.SetAttributes(path, FileAttributes.Normal);
				File.Delete(path);
			}
			catch (Exception ex)
			{
				if (word == "-autorun")
				{
					return false;
				}
				MessageBox.Show(ex.Message, "起動確認エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
				return true;
			}
			// バージョンは文字列として比較する
			if (ver.CompareTo(FileVersionInfo.GetVersionInfo(Assembly.GetExecutingAssembly().Location).FileVersion) <= 0)
			{
				return word != "-autorun";
			}
			// 更新を実行したときは終了する
			return new FormConfirm().ShowDialog() != DialogResult.OK;
		}

		// FormConfig・FormSupportIdPw・FormMain が保存した設定の読み込み
		internal static void LoadConfig()
		{
			using (RegistryKey k = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY))
			{
				Config.connecttype = Convert.ToInt32(k.GetValue(Config.P_CONNECTTYPE, Config.connecttype));
				Config.padress = (string)k.GetValue(Config.P_ADDRESS, "");
				Config.pport = (string)k.GetValue(Config.P_PORT, "");
				Config.preq = Convert.ToInt32(k.GetValue(Config.P_REQUEST, 0)) == (int)PROXYREQ.OK;
				Config.pusername = (string)k.GetValue(Config.P_USERNAME, "");
				Config.ppassword = (string)k.GetValue(Config.P_PASSWORD, "");
				Config.usesoft = (string)k.GetValue(Config.S_USESOFT, "");
				Config.installtargettype = Convert.ToInt32(k.GetValue(Config.S_INSTTAGTTYPE, Config.installtargettype));
				Config.installtargetAddress = (string)k.GetValue(Config.S_INSTTAGTADDRESS, "");
				Config.plnbackup = Convert.ToInt32(k.GetValue(Config.S_PLNBACKUP, 0)) == 1;
				Config.alltexture = Convert.ToInt32(k.GetValue(Config.S_ALLTEXTURE, 0)) == 1;
				Config.rikgmchk = Convert.ToInt32(k.GetValue(Config.NORMELOR_GMCHK, 0)) == 1;
				Config.lastupdate = (string)k.GetValue(Config.LAST_UPDATE, "");
				Config.newsclick_lastDatetime = (string)k.GetValue(Config.NEWSCLICK_LASTDATETIME, null);
			}
			// サポートIDと暗号化されたパスワード
			using (RegistryKey k = Registry.CurrentUser.CreateSubKey(Config.USERREGKEY))
			{
				Config.userid = (string)k.GetValue(Config.U_USERID, "");
				Config.userpw = (string)k.GetValue(Config.U_USERPW, "");
			}
			// PC起動時の実行（Runキーが無いときは既定で実行する）
			using (RegistryKey k = Registry.CurrentUser.OpenSubKey(Config.AUTORUNREGKEY))
			{
				Config.pcrun = k == null || (string)k.GetValue(Config.RIKSYS_AUTORUN, "") != "";
			}
		}

		// uri のファイルを Config のプロキシ設定でダウンロードする
		internal static void Download(string uri, string file)
		{
			HTTP_Access ha = new HTTP_Access();
			ha.uri = uri;
			ha.downfile = file;
			ha.Paddress = Config.padress;
			ha.Pport = Config.pport;
			ha.Pusername = Config.pusername;
			ha.Ppassword = Config.ppassword;
			ha.Cusername = Config.BASIC_USERNAME;
			ha.Cpassword = Config.BASIC_PW;
			ha.File_HttpDownLoad(Config.connecttype, Config.preq, true);
		}
	}
}

using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Windows.Forms;
using Microsoft.Win32;
using Xunit;

namespace PelbeZo.Tests
{
	// Program.Start against the portal stand-in, with the settings saved in the registry as
	// FormConfig and FormSupportIdPw save them.
	public class StartTests
	{
		static void Save(string port)
		{
			using (RegistryKey k = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY))
			{
				k.SetValue(Config.P_CONNECTTYPE, (int)PROXYSET.MANUAL);
				k.SetValue(Config.P_ADDRESS, "127.0.0.1");
				k.SetValue(Config.P_PORT, port);
			}
		}

		[Fact]
		public void ReadsTheSavedSettingsAndGoesStraightOnWhenNothingIsNewer()
		{
			using (Portal portal = new Portal())
			{
				Save(portal.Port.ToString());
				using (RegistryKey k = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY))
				{
					k.SetValue(Config.S_INSTTAGTTYPE, (int)INSTTAGTTYPE.MANUAL);
					k.SetValue(Config.S_INSTTAGTADDRESS, "/tmp/belreto");
				}
				using (RegistryKey k = Registry.CurrentUser.CreateSubKey(Config.USERREGKEY))
				{
					k.SetValue(Config.U_USERID, "demo01");
					k.SetValue(Config.U_USERPW, "encrypted");
				}
				using (Dialogs dialogs = new Dialogs())
				{
					Assert.True(Program.Start(""));
					Assert.False(Program.Start("-autorun"));
					Assert.Empty(dialogs.Titles);
				}
				Assert.Equal((int)PROXYSET.MANUAL, Config.connecttype);
				Assert.Equal(portal.Port.ToString(), Config.pport);
				Assert.Equal((int)INSTTAGTTYPE.MANUAL, Config.installtargettype);
				Assert.Equal("/tmp/belreto", Config.installtargetAddress);
				Assert.Equal("demo01", Config.userid);
				Assert.Equal("encrypted", Config.userpw);
				Assert.Equal("", Config.testdir);
			}
		}

		[Fact]
		public void TestWordChecksTheTestFolderWhereANewerVersionOffersFormConfirm()
		{
			using (Portal portal = new Portal())
			{
				Save(portal.Port.ToString());
				File.WriteAllText(portal.Data + "/files/www.member-portal.example/pelbezo/dev_test/ver.txt", "1.0.0.1");
				using (Dialogs dialogs = new Dialogs())
				{
					Assert.True(Program.Start("-test"));
					Assert.Equal(new[] { "FormConfirm" }, dialogs.Titles);
				}
				Assert.Equal("dev_test/", Config.testdir);
			}
		}

		[Fact]
		public void UnreachableServerIsReportedAndTheStartGoesOn()
		{
			TcpListener closed = new TcpListener(IPAddress.Loopback, 0);
			closed.Start();
			Save(((IPEndPoint)closed.LocalEndpoint).Port.ToString());
			closed.Stop();
			using (Dialogs dialogs = new Dialogs())
			{
				Assert.True(Program.Start(""));
				Assert.Equal(new[] { "起動確認エラー" }, dialogs.Titles);
				Assert.False(Program.Start("-autorun"));
				Assert.Single(dialogs.Titles);
			}
		}

		[Fact]
		public void FormMainOpensOnItsHomeScreen()
		{
			using (Portal portal = new Portal())
			using (FormMain form = new FormMain())
			{
				// A BELRETO customer's, whose menu the home screen shows.
				portal.Edit("users.json", "\"purchases\": []", "\"purchases\": [{\"productId\": \"1\"}]");
				Config.usesoft = "BELRETO11";
				Dialogs.During(form.Show);
				foreach (string name in new[] { "panel_Home", "Button_Autoup", "Button_News", "Button_Inquiry", "button_Study", "button_History", "button_products", "Button_Config" })
				{
					Assert.True(form.Controls.Find(name, true)[0].Visible, name);
				}
			}
		}
	}
}

/*
 * Implements the main form's data-check button. It validates the configured software and its
 * support status, then queries the update web service for that software's content list. When a
 * presentation program path is known it also queries presentation content, and it fills
 * listView_Data with entries that are missing locally or newer than their local key file. After
 * the list is built it asks the service for superseded files and deletes them, then downloads a
 * CSV of excluded paths and deletes those too. Before_Check supplies the version number used in
 * every query, Filepath_EnMark turns server paths into backslash-rooted relative paths, and
 * IsPathUnderBase limits every deletion to its base folder.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Concurrent;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.Security.Principal;
using System.Security.Cryptography;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using System.Xml.Linq;
using System.Net.Sockets;


using Microsoft.VisualBasic;
using Microsoft.VisualBasic.FileIO;

namespace PelbeZo
{
    public partial class FormMain : Form
    {
	/// <summary>
	/// Each stage shows a message and returns when it fails, so later stages run only after earlier
	/// ones succeed; listing is done before deleting, so entries are judged against files still on
	/// disk.
	/// </summary>
	private void button_DataChk_Click(object sender, EventArgs e)
	{
		Cursor.Current = Cursors.WaitCursor;

		// A leftover download file from an earlier run is removed first; if that delete fails, the
		// error is ignored and the check continues.
		if (File.Exists(AppPath + "\\" + Config.DLDATADIR))
		{
			try
			{
				File.Delete(AppPath + "\\" + Config.DLDATADIR);
			}
			catch
			{
			}
		}

		// Without a configured software value there is nothing to query, so the form switches to
		// the settings panel and stops.
		if (string.IsNullOrEmpty(Config.usesoft))
		{
			MessageBox.Show(@"使用ソフトウェアが設定されていません。[システム設定]にて設定を行って下さい。", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning);
			TopMenuDesign();
			panel_Menu.Visible = false;
			panel_Home.Visible = false;
			panel_Config.Visible = true;
			panel_Config.Dock = DockStyle.Fill;
			PictureBox_BackArrow.Visible = true;
			Label_Menu.Text = @"設定";
			Label_Menu.Location = MenuLocationPoint;
			return;
		}

		int softver = 0;
		try
		{
			// Before_Check throws with a message meant for the user when the software is
			// unsupported or not installed; that message is shown and the list is cleared.
			softver = Before_Check();
		}
		catch (Exception ex)
		{
			MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning);
			ListViewClear();
			return;
		}

		try
		{
			Install_Check(softver);

		}
		catch (Exception ex)
		{
			MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning);
			ListViewClear();
			return;
		}

		try
		{
			UserCredential();
		}
		catch (Exception ex)
		{
			MessageBox.Show(ex.Message, @"エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return;
		}

		// The check continues only when Support_EndChk returns true; a false result returns here
		// without any further message from this method.
		if (Support_EndChk(true))
		{
			Config.auth = true;
		}
		else
		{
			return;
		}
		DataChk_View(softver);
	}

	// 契約確認後の最新データ一覧と削除 (button_DataChk_Click の続き)
	private void DataChk_View(int softver)
	{
		if (Config.zenlalor_auth)
		{
			Zenlalor_EndChk(true);
		}
		// The newer-build notice is hidden first and shown again only when the date comparison
		// below finds the executable older.
		labelGM.Visible = false;
		linkLabelGMDL.Visible = false;

		// For one configured product with the build check enabled, a small text file holding a
		// date is downloaded, read as Shift_JIS and deleted. That date is then compared with the
		// executable's last write time. Any download, read or delete error is swallowed, so the
		// notice simply stays hidden.
		if (Config.usesoft.Trim() == @"BELRETO11" && Config.rikgmchk)
		{
			string exePath = rcpath + @"\BELRETO.exe";
			if (File.Exists(exePath))
			{
				string gm_checkname = Config.RCNEWVERCHKTXT_NAME;
				string gm_checkfile = AppPath + "\\" + gm_checkname;
				HTTP_Access ha = new HTTP_Access();
				ha.uri = Config.RCNEWVERCHKTXT_URL;
				ha.downfile = gm_checkfile;
				ha.Paddress = Config.padress;
				ha.Pport = Config.pport;
				ha.Pusername = Config.pusername;
				ha.Ppassword = Config.ppassword;
				ha.Cusername = Config.BASIC_USERNAME;
				ha.Cpassword = Config.BASIC_PW;
				try
				{
					ha.File_HttpDownLoad(Config.connecttype, Config.preq, true);
					System.Text.Encoding enc = System.Text.Encoding.GetEncoding("shift_jis");
					string latest_ver = File.ReadAllText(gm_checkfile, enc);
					FileInfo fi = new FileInfo(gm_checkfile);
					// The read-only flag is cleared first because File.Delete throws on a
					// read-only file.
					if ((fi.Attributes & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)
					{
						fi.Attributes = FileAttributes.Normal;
					}
					File.Delete(gm_checkfile);
					FileInfo fi1 = new FileInfo(exePath);
					System.Console.WriteLine("fi.LastWriteTime : " + fi1.LastWriteTime);
					System.Console.WriteLine("latest_ver : " + latest_ver);
					DateTime dt;
					// Example: if the published date is one day later than the executable's write
					// time, the notice and its link appear; an equal date, an earlier date or text
					// that cannot be parsed leaves them hidden.
					if (DateTime.TryParse(latest_ver, out dt))
					{
						if (fi1.LastWriteTime < dt)
						{
							labelGM.Visible = true;
							linkLabelGMDL.Visible = true;
						}
					}
				}
				catch (Exception)
				{
				}
			}
		}

		/* NORMELOR CAD10 point cloud palette check */
		try
		{
			// For another product, one tab-separated entry is appended to the shared palette
			// configuration file unless the file already mentions the point-cloud add-on. The
			// Contains test keeps repeated clicks from appending the entry again, and I/O errors
			// are ignored.
			if (Config.usesoft.Trim() == @"BELRETO10" && File.Exists(rcpath + @"\BELRETO.exe"))
			{
				string palette_file = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + @"\NORMELOR\BELRETO10\ExtraPaletteConfig.ccf";
				if (File.Exists(palette_file))
				{
					string constr = @"";
					using (StreamReader sr = new StreamReader(palette_file))
					{
						constr = sr.ReadToEnd();
					}
					if (!constr.Contains(@"PointCloud_In.apx"))
					{
						File.AppendAllText(palette_file, "点群をインポート...\tPointCloud_In.apx\t32500\t1\r\n");
					}
				}
			}
		}
		catch
		{
		}

		// Group index i is created from groupname[i]; the grouping pass below looks groups up by
		// the same index, so the two must stay aligned.
		for (int i = 0, loopTo = groupname.Length - 1; i <= loopTo; i++)
			listView_Data.Groups.Add(new ListViewGroup(groupname[i], HorizontalAlignment.Left));
		listView_Data.BeginUpdate();
		listView_Data.Items.Clear();

		// The version number becomes the API's version code; a software name containing the second
		// product's marker requests that product's content, and any other name requests the
		// default kind.
		string version = SoftContents.SOFTAPICODE(softver);
		string softname = @"belreto";
		if (Config.usesoft.Trim().Contains(@"ArchiCAD"))
		{
			softname = @"archicad";
		}
		string uri = Config.HAPI_UPDATEURL + softname + "&version=" + version;
		XElement xdoc = null;
		DradevoAPI hapi = new DradevoAPI();
		try
		{
			xdoc = hapi.Get_WebRestXML(uri);
		}
		catch (Exception ex)
		{
			listView_Data.EndUpdate();
			MessageBox.Show(ex.Message, @"エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return;
		}

		int softCount = 0;
		IEnumerable<XElement> softQuery;
		try
		{
			// Without system-plan authorization only entries whose systemPlanFlag is "0" are kept.
			// Sorting compares updateFileModifiedAt as plain strings. Count() runs the deferred
			// query inside this try, so a missing child element throws here and is reported.
			if (Config.zenlalor_auth)
			{
				softQuery = from res in xdoc.Elements("contents").Elements("content")
						   orderby res.Element("updateFileModifiedAt").Value
						   select res;
			}
			else
			{
				softQuery = from res in xdoc.Elements("contents").Elements("content")
						   where res.Element("systemPlanFlag").Value == @"0"
						   orderby res.Element("updateFileModifiedAt").Value
						   select res;
			}
			softCount = softQuery.Count();
		}
		catch (Exception ex)
		{
			listView_Data.EndUpdate();
			MessageBox.Show(ex.Message, @"エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return;
		}

		/* presen */
		int presenCount = 0;
		string presenvercode = "";
		IEnumerable<XElement> presenQuery = null;

		if (!string.IsNullOrEmpty(_RPpath))
		{
			int APPVER;
			// int.Parse throws on non-numeric text. Only the listed versions map to a code: for
			// example 10 gives "P10_5", while 9 leaves presenvercode empty, which skips the
			// presentation query here and the presentation deletion later.
			APPVER = int.Parse(_RPVer);
			switch (APPVER)
			{
				case 15:
					{
						presenvercode = "P15";
						break;
					}
				case 12:
					{
						presenvercode = "P12";
						break;
					}
				case 11:
					{
						presenvercode = "P11";
						break;
					}
				case 10:
					{
						presenvercode = "P10_5";
						break;
					}
				case 8:
					{
						presenvercode = "P8_5";
						break;
					}
			}
			if (!string.IsNullOrEmpty(presenvercode))
			{
				uri = Config.HAPI_UPDATEURL + "presen&version=" + presenvercode;

				try
				{
					// The query sequences were bound to the first document when they were built,
					// so replacing xdoc does not change softQuery.
					xdoc = hapi.Get_WebRestXML(uri);
				}
				catch (Exception ex)
				{
					listView_Data.EndUpdate();
					MessageBox.Show(ex.Message, @"エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return;
				}
				try
				{
					if (Config.zenlalor_auth)
					{
						presenQuery = from res in xdoc.Elements("contents").Elements("content")
									 orderby res.Element("updateFileModifiedAt").Value
									 select res;
					}
					else
					{
						presenQuery = from res in xdoc.Elements("contents").Elements("content")
									 where res.Element("systemPlanFlag").Value == @"0"
									 orderby res.Element("updateFileModifiedAt").Value
									 select res;
					}
					presenCount = presenQuery.Count();
				}
				catch (Exception ex)
				{
					listView_Data.EndUpdate();
					MessageBox.Show(ex.Message, @"エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return;
				}
			}
		}
		// If neither query produced entries, the method returns here, before the deletion step and
		// the CSV step run.
		if ((softCount + presenCount) == 0)
		{
			listView_Data.EndUpdate();
			MessageBox.Show(@"最新データはありません。
", @"最新データチェック", MessageBoxButtons.OK, MessageBoxIcon.Information);
			return;
		}

		/* END */
		if (softCount + presenCount > 0)
		{
			ListViewItem lvi = null;
			if (softCount > 0)
			{
				// Each foreach enumerates the deferred query again, so the entries are sorted
				// again on every pass.
				foreach (XElement dl in softQuery)
				{
					bool addFlg = false;
					string contentcode = dl.Element("contentTypeCode").Value;
					string contentname = dl.Element("contentName").Value;
					string pathkey = dl.Element("pathToKeyFile").Value;
					pathkey = Filepath_EnMark(pathkey);
					string pathinstall = dl.Element("pathToInstall").Value;
					pathinstall = Filepath_EnMark(pathinstall);
					string basepath;
					// Object content is checked under mngpath and everything else under rcpath.
					// pathkey already starts with a backslash, so plain concatenation forms the
					// full path.
					if (contentcode == @"object")
					{
						basepath = mngpath;
					}
					else
					{
						basepath = rcpath;
					}
					DateTime dt = DateTime.Parse(dl.Element("updateFileModifiedAt").Value);
					// If the key file exists, the entry is listed only when the server time is
					// later: one day newer than the local write time lists it, an equal time does
					// not. If the key file is missing, installFlag 0 lists the entry, 1 does not,
					// any other number leaves it unlisted, and non-numeric text throws.
					if (File.Exists(basepath + (pathkey)))
					{
						if (dt > File.GetLastWriteTime(basepath + (pathkey)))
						{
							addFlg = true;
						}
					}
					else
					{
						int i = int.Parse(dl.Element("installFlag").Value);
						switch (i)
						{
							case 0:
								{
									addFlg = true;
									break;
								}
							case 1:
								{
									addFlg = false;
									break;
								}
						}
					}

					// The filters that follow can only switch addFlg off; the TEST filter can also
					// keep it on. They drop object entries when there is no manager path, the
					// all-textures package unless Config.alltexture is set, launcher-update
					// entries, and log entries whose companion file already exists.
					if (contentcode == @"object" && string.IsNullOrEmpty(mngpath))
					{
						addFlg = false;
					}

					if (contentcode == @"texture" & contentname.Contains(@"【全テクスチャ】") && !Config.alltexture)
					{
						addFlg = false;
					}

					/* ランチャー */
					if (contentname.Contains(@"ランチャーバージョンアップ専用"))
					{
						addFlg = false;
					}

					/* LOGファイル：APX＆TXTはログ採取用アドオン出力済は通知しない */
					if (contentname.Contains(@"【ログ"))
					{
						// The companion file name replaces the last four characters, the dot and
						// the extension, so "\x\log.apx" is checked as "\x\log.ap_". If that file
						// exists, the entry is not listed.
						if (Path.GetExtension(rcpath + (pathkey)).ToLower() == @".apx")
						{
							string logfileapx = rcpath + (pathkey);
							int f_len = (rcpath + (pathkey)).Length;
							string logfileap_ = logfileapx.Remove(f_len - 4) + ".ap_";
							if (File.Exists(logfileap_))
							{
								addFlg = false;
							}
						}

						if (Path.GetExtension(rcpath + (pathkey)).ToLower() == @".txt")
						{
							string logfiletxt = rcpath + (pathkey);
							int f_len = (rcpath + (pathkey)).Length;
							string logfiletx_ = logfiletxt.Remove(f_len - 4) + ".tx_";
							if (File.Exists(logfiletx_))
							{
								addFlg = false;
							}
						}
					}

					/* TEST */
					if (addFlg && contentname.Contains(@"【TEST】"))
					{
						// Entries tagged TEST stay listed only when Config.testdir is exactly
						// "dev_test/".
						if (Config.testdir == @"dev_test/")
						{
							addFlg = true;
						}
						else
						{
							addFlg = false;
						}
					}

					string groupstring;
					float filesize_conv;
					if (addFlg)
					{
						// An .lcf key file with a sibling .lc_ file gets a special content code.
						// It then falls into the library group and later receives its own font
						// color.
						if ((Path.GetExtension(rcpath + pathkey) == @".lcf" |
							Path.GetExtension(rcpath + pathkey) == @".LCF"))
						{

							string lcfname = rcpath + (pathkey);
							int f_len = (rcpath + (pathkey)).Length;
							string lcname = lcfname.Remove(f_len - 4) + ".lc_";

							if (File.Exists(lcname))
							{
								contentcode = @"ライブラリ_";
							}
						}

						// The group label chosen here is written to the second column, and the
						// grouping pass matches that label back to a group index, so these labels
						// and the cases there must stay in step. Unknown codes fall to
						// groupname[8].
						switch (contentcode)
						{
							case @"library":
								{
									groupstring = groupname[2];
									break;
								}

							case @"ライブラリ_":
								{
									groupstring = @"ライブラリ_";
									break;
								}

							case @"texture":
								{
									if (contentname.Contains(@"【全テクスチャ】"))
									{
										groupstring = @"全テクスチャ";
									}
									else
									{
										groupstring = groupname[4];
									}
									break;
								}

							case @"template":
								{
									groupstring = groupname[3];
									break;
								}

							case @"system":
								{
									groupstring = @"システム";
									break;
								}

							case @"other":
								{
									groupstring = groupname[8];
									break;
								}

							case @"viewstyle":
								{
									groupstring = groupname[6];
									break;
								}

							case @"object":
								{
									groupstring = groupname[7];
									break;
								}

							case @"presen":
								{
									groupstring = groupname[5];
									break;
								}

							case @"archicad":
								{
									groupstring = groupname[9];
									break;
								}

							default:
								{
									groupstring = groupname[8];
									break;
								}
						}
						/* テンプレート 拡張子除外 */
						if (contentname.Contains(@"【テンプレート】"))
						{
							groupstring = groupname[3];
						}

						/* 不要なタグの除去 */
						if (contentname.Contains(@"【ログ出力APX】"))
						{
							contentname = contentname.Replace(@"【ログ出力APX】", "");
						}

						if (contentname.Contains(@"【ログ送信APX】"))
						{
							contentname = contentname.Replace(@"【ログ送信APX】", "");
						}

						if (contentname.Contains(@"【ログ送信EXE】"))
						{
							contentname = contentname.Replace(@"【ログ送信EXE】", "");
						}

						if (contentname.Contains(@"【ログ】"))
						{
							contentname = contentname.Replace(@"【ログ】", "");
						}

						if (contentname.Contains(@"【ログ送信】"))
						{
							contentname = contentname.Replace(@"【ログ送信】", "");
						}

						if (contentname.Contains(@"【ログ出力】"))
						{
							contentname = contentname.Replace(@"【ログ出力】", "");
						}

						if (contentname.Contains(@"【ログ関連】"))
						{
							contentname = contentname.Replace(@"【ログ関連】", "");
						}

						if (contentname.Contains(@"【ログAPX】"))
						{
							contentname = contentname.Replace(@"【ログAPX】", "");
						}

						if (contentname.Contains(@"【ログEXE】"))
						{
							contentname = contentname.Replace(@"【ログEXE】", "");
						}

						lvi = new ListViewItem(contentname);

						/* Group Bunrui */
						if (dl.Element("systemPlanFlag").Value == @"1")
						{
							lvi.SubItems.Add("SP" + groupstring);
						}
						else
						{
							lvi.SubItems.Add(groupstring);
						}

						/* Filesize */

						filesize_conv = int.Parse(dl.Element("fileSize").Value) / 1024;
						lvi.SubItems.Add(filesize_conv.ToString("#,0") + "KB");

						/* Update */
						DateTime upd1 = dt;
						lvi.SubItems.Add(upd1.ToString("yyyy/MM/dd"));

						/* Options */
						lvi.SubItems.Add("");

						/* tag - Url */
						lvi.SubItems[0].Tag = dl.Element("fileUrl").Value;

						/* tag - Dest */
						lvi.SubItems[1].Tag = pathkey;

						/* tag - Install */
						lvi.SubItems[2].Tag = pathinstall;

						/* tag - desc */
						string a1 = dl.Element("description").Value.Replace(@";", "\r\n");
						lvi.SubItems[3].Tag = a1;

						/* tag - FName */
						lvi.SubItems[4].Tag = dl.Element("fileName").Value;

						listView_Data.Items.Add(lvi);

					}
				}
			}

			/* presen */
			if (presenCount > 0)
			{
				foreach (XElement dl in presenQuery)
				{
					bool addFlg = false;
					string contentcode = dl.Element("contentTypeCode").Value;
					string contentname = dl.Element("contentName").Value;
					string pathkey = dl.Element("pathToKeyFile").Value;
					pathkey = Filepath_EnMark(pathkey);
					string pathinstall = dl.Element("pathToInstall").Value;
					pathinstall = Filepath_EnMark(pathinstall);
					// Presentation entries are always judged against _RPpath, and any entry whose
					// content code is not presen is dropped below.
					string basepath = _RPpath;
					DateTime dt = DateTime.Parse(dl.Element("updateFileModifiedAt").Value);
					if (File.Exists(basepath + (pathkey)))
					{
						if (dt > File.GetLastWriteTime(basepath + (pathkey)))
						{
							addFlg = true;
						}
					}
					else
					{
						int i = int.Parse(dl.Element("installFlag").Value);
						switch (i)
						{
							case 0:
								{
									addFlg = true;
									break;
								}
							case 1:
								{
									addFlg = false;
									break;
								}
						}
					}

					/* プレゼン */
					if (contentcode != @"presen")
					{
						addFlg = false;
					}

					/* システムプラン */
					if ((addFlg) && dl.Value == @"1")
					{
						if (Config.zenlalor_auth)
						{
							addFlg = true;
						}
						else
						{
							addFlg = false;
						}
					}

					/* TEST */
					if (addFlg && contentname.Contains(@"【TEST】"))
					{
						if (Config.testdir == @"dev_test/")
						{
							addFlg = true;
						}
						else
						{
							addFlg = false;
						}
					}

					if (addFlg)
					{
						string groupstring = null;
						groupstring = groupname[5];

						lvi = new ListViewItem(contentname);

						/* Group Bunrui */
						if (dl.Element("systemPlanFlag").Value == @"1")
						{
							lvi.SubItems.Add("SP" + groupstring);
						}
						else
						{
							lvi.SubItems.Add(groupstring);
						}

						/* Filesize */
						float filesize_conv = int.Parse(dl.Element("fileSize").Value) / 1024;
						lvi.SubItems.Add(filesize_conv.ToString("#,0") + "KB");

						/* Update */
						DateTime upd1 = dt;
						lvi.SubItems.Add(upd1.ToString("yyyy/MM/dd"));

						/* Options */
						lvi.SubItems.Add("");

						/* tag - Url */
						lvi.SubItems[0].Tag = dl.Element("fileUrl").Value;

						/* tag - Dest */
						lvi.SubItems[1].Tag = pathkey;

						/* tag - Install */
						lvi.SubItems[2].Tag = pathinstall;

						/* tag - desc */
						string a2 = dl.Element("description").Value.Replace(@";", "\r\n");
						lvi.SubItems[3].Tag = a2;

						/* tag - FName */
						lvi.SubItems[4].Tag = dl.Element("fileName").Value;
						listView_Data.Items.Add(lvi);

					}

				}
			}

			/* color */
			for (int cnt = 0, loopTo1 = listView_Data.Items.Count - 1; cnt <= loopTo1; cnt++)
			{
				listView_Data.Items[cnt].ForeColor = lv_itemStand_fontcolor;
				switch (listView_Data.Items[cnt].SubItems[1].Text)
				{
					case @"システム":
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[1];
							break;
						}

					case var @case when @case == groupname[2]:
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[2];
							break;
						}

					case @"ライブラリ_":
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[2];
							listView_Data.Items[cnt].ForeColor = lv_itemlc_fontcolor;
							break;
						}

					case var case1 when case1 == groupname[3]:
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[3];
							break;
						}

					case var case2 when case2 == groupname[4]:
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[4];
							break;
						}

					case @"全テクスチャ":
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[4];
							break;
						}

					case var case3 when case3 == groupname[5]:
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[5];
							break;
						}

					case var case4 when case4 == groupname[6]:
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[6];
							break;
						}

					case var case5 when case5 == groupname[7]:
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[7];
							break;
						}

					case var case6 when case6 == groupname[8]:
						{
							listView_Data.Items[cnt].Group = listView_Data.Groups[8];
							break;
						}

					default:
						{
							if (listView_Data.Items[cnt].SubItems[1].Text.Contains("SP"))
							{
								listView_Data.Items[cnt].Group = listView_Data.Groups[0];
							}
							else
							{
								listView_Data.Items[cnt].Group = listView_Data.Groups[8];
							}
							break;
						}
				}
				
			}
		}
		// Updates resume only after all items and groups are set, so the list repaints once.
		listView_Data.EndUpdate();

		int delcnt = 0;
		int delcnt2 = 0;
		try
		{
			// The service returns supersession entries for the same software kind and version. A
			// failure here stops the method before the CSV step.
			uri = Config.HAPI_DELETEURL + softname + "&version=" + version;
			xdoc = hapi.Get_WebRestXML(uri);
			softQuery = from res in xdoc.Elements("supersessions").Elements("supersession")
					   orderby res.Element("supersessionId").Value
					   select res;
			delcnt = softQuery.Count();

			if (!string.IsNullOrEmpty(presenvercode))
			{
				// Runs only when a presentation code was set above, and asks with that code.
				uri = Config.HAPI_DELETEURL + @"presen&version=" + presenvercode;
				xdoc = hapi.Get_WebRestXML(uri);
				presenQuery = from res in xdoc.Elements("supersessions").Elements("supersession")
							 orderby res.Element("supersessionId").Value
							 select res;
				delcnt2 = presenQuery.Count();
			}
		}
		catch (Exception ex)
		{
			MessageBox.Show(ex.Message, @"エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return;
		}

		try
		{
			if (delcnt > 0)
			{
				// Each pathToRemove is joined to mngpath for object content and to rcpath
				// otherwise. The entry is skipped when that base is empty.
				foreach (XElement dl in softQuery)
				{
					string contentcode = dl.Element("contentTypeCode").Value;
					string delpath = dl.Element("pathToRemove").Value;
					delpath = Filepath_EnMark(delpath);
					string baspath = "";
					bool Chks = true;
					if (contentcode == @"object")
					{
						if (!string.IsNullOrEmpty(mngpath))
						{
							baspath = mngpath + (delpath);
						}
						else
						{
							Chks = false;
						}
					}
					else
					{
						if (!string.IsNullOrEmpty(rcpath))
						{
							baspath = rcpath + (delpath);
						}
						else
						{
							Chks = false;
						}
					}

					// IsPathUnderBase skips targets that resolve outside the base; for example
					// "\..\x" resolves above rcpath and is not deleted. XOR clears only the
					// read-only bit, which the preceding test has shown is set.
					if (Chks && IsPathUnderBase(contentcode == @"object" ? mngpath : rcpath, baspath) && File.Exists(baspath))
					{
						FileAttributes att = File.GetAttributes(baspath);
						if ((att & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)
						{
							File.SetAttributes(baspath, att ^ FileAttributes.ReadOnly);
						}

						// An exception on any single file leaves this try, which skips the
						// remaining deletions and the CSV step.
						File.Delete(baspath);
					}
				}
			}

			if (delcnt2 > 0 & !string.IsNullOrEmpty(_RPpath))
			{
				foreach (XElement dl in presenQuery)
				{
					string contentcode = dl.Element("contentTypeCode").Value;
					string delpath = dl.Element("pathToRemove").Value;
					delpath = Filepath_EnMark(delpath);
					string baspath = "";
					bool Chks = true;
					if (contentcode == @"presen")
					{
						baspath = _RPpath + (delpath);
					}
					else
					{
						Chks = false;
					}

					// Presentation removals resolve against _RPpath and face the same containment
					// check.
					if (Chks && IsPathUnderBase(_RPpath, baspath) && File.Exists(baspath))
					{
						FileAttributes att = File.GetAttributes(baspath);
						if ((att & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)
						{
							File.SetAttributes(baspath, att ^ FileAttributes.ReadOnly);
						}

						File.Delete(baspath);
					}
				}
			}
		}
		catch (Exception ex)
		{
			MessageBox.Show(ex.Message, @"削除エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return;
		}

		/* 除外ファイルの削除 */
		try
		{
			// The temporary folder is emptied and recreated so that File.Exists below is true only
			// for a CSV downloaded in this run.
			Directory.Delete(AppPath + @"\csvtmp", true);
		}
		catch (Exception)
		{
		}

		try
		{
			Directory.CreateDirectory(AppPath + @"\csvtmp");
		}
		catch (Exception ex)
		{
			Console.WriteLine(ex.Message);
		}

		string csvdld = AppPath + @"\csvtmp\update_del.csv";
		HTTP_Access ha11 = new HTTP_Access();
		ha11.uri = Config.DELDATA_FILE;
		ha11.downfile = csvdld;
		ha11.Paddress = Config.padress;
		ha11.Pport = Config.pport;
		ha11.Pusername = Config.pusername;
		ha11.Ppassword = Config.ppassword;
		ha11.Cusername = Config.BASIC_USERNAME;
		ha11.Cpassword = Config.BASIC_PW;
		try
		{
			// A failed download is only logged; the File.Exists test then skips the CSV step.
			ha11.File_HttpDownLoad(Config.connecttype, Config.preq, true);
		}
		catch (Exception ex)
		{
			Console.WriteLine(ex.Message);
		}
		if (File.Exists(csvdld))
		{
			try
			{
				// The first field of each row is joined to rcpath as it stands, so it must begin
				// with a backslash. Rows go through the same containment and read-only handling,
				// and any error ends the whole CSV pass silently.
				using (TextFieldParser csvdel = new TextFieldParser(csvdld, System.Text.Encoding.GetEncoding("shift_jis")))
				{
					csvdel.TextFieldType = FieldType.Delimited;
					csvdel.Delimiters = new string[] { @"," };
					csvdel.HasFieldsEnclosedInQuotes = true;
					csvdel.TrimWhiteSpace = true;
					string[] csvline = null;
					while (!csvdel.EndOfData)
					{
						csvline = csvdel.ReadFields();

						string unchecker = "";
						bool Chks = true;
						if (!string.IsNullOrEmpty(rcpath))
						{
							unchecker = rcpath + (csvline[0]);
						}
						else
						{
							Chks = false;
						}
						if (Chks && IsPathUnderBase(rcpath, unchecker) && File.Exists(unchecker))
						{
							FileAttributes att = File.GetAttributes(unchecker);
							if ((att & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)
							{
								File.SetAttributes(unchecker, att ^ FileAttributes.ReadOnly);
							}

							File.Delete(unchecker);
						}
					}
				}
			}
			catch
			{
			}
		}
		try
		{
			// The temporary folder is removed again once the CSV has been processed.
			Directory.Delete(AppPath + @"\csvtmp", true);
		}
		catch
		{
		}

		// All candidates may have been filtered out even when the queries returned entries; the
		// same no-data message reports that case.
		if (listView_Data.Items.Count == 0)
		{
			MessageBox.Show(@"最新データはありません。
", @"最新データチェック", MessageBoxButtons.OK, MessageBoxIcon.Information);
		}
	}

	/// <summary>
	/// sc.Check returns a negative value when the configured software cannot be used. Three
	/// specific product names get an end-of-support message and any other name gets the
	/// not-installed message. Every exception, including those from Check, is rethrown as
	/// ApplicationException carrying only its message.
	/// </summary>
	private int Before_Check()
	{
		var sc = new SoftContents();
		int iv = -1;

		try
		{
			iv = sc.Check(Config.usesoft.Trim());
			if (iv < 0)
			{
				if (Config.usesoft.Trim() == @"BELRETO21 Ver3")
				{
					throw new ApplicationException(@"使用ソフトの" + Config.usesoft.Trim() + @"のサポートは終了しています。
システム設定にて使用ソフトを再確認下さい。");
				}
				else if (Config.usesoft.Trim() == @"BELRETO21 Ver4")
				{
					throw new ApplicationException(@"使用ソフトの" + Config.usesoft.Trim() + @"のサポートは終了しています。
システム設定にて使用ソフトを再確認下さい。");
				}
				else if (Config.usesoft.Trim() == @"BELRETO21 Ver5")
				{
					throw new ApplicationException(@"使用ソフトの" + Config.usesoft.Trim() + @"のサポートは終了しています。
システム設定にて使用ソフトを再確認下さい。");
				}
				else
				{
					throw new ApplicationException(@"使用ソフトの" + Config.usesoft.Trim() + @"はインストールされていません。
システム設定にて使用ソフトを再確認下さい。");
				}
			}
		}

		catch (Exception ex)
		{
			throw new ApplicationException(ex.Message);
		}

		return iv;
	}

	/// <summary>
	/// Example: "a/b.txt" becomes "\a\b.txt", "\a" stays unchanged, and "" becomes "\". Replace
	/// runs first, so a null argument throws.
	/// </summary>
	private string Filepath_EnMark(string path)
	{
		string ret = path.Replace(@"/", @"\");
		if (string.IsNullOrEmpty(ret))
		{
			ret = @"\";
		}
		else
		{
			if (ret.Substring(0, 1) != @"\")
			{
				ret = @"\" + ret;
			}
		}
		return ret;
	}

	/// <summary>
	/// GetFullPath resolves ".." segments before the comparison. The single added separator means
	/// the prefix test needs a separator, so "C:\rc2\x" does not count as under "C:\rc". The base
	/// folder itself is not counted as under itself, case is ignored, and any exception from
	/// GetFullPath (null, empty or invalid path) returns false, so the caller skips that file.
	/// </summary>
	private static bool IsPathUnderBase(string basedir, string target)
	{
		try
		{
			string root = Path.GetFullPath(basedir).TrimEnd('\\', '/') + Path.DirectorySeparatorChar;
			string full = Path.GetFullPath(target);
			return full.StartsWith(root, StringComparison.OrdinalIgnoreCase);
		}
		catch
		{
			return false;
		}
	}
    }
}

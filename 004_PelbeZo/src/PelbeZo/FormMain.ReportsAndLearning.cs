/*
 * Reports product usage back to the vendor and drives the portal's history, learning, download and
 * seminar screens. Both upload routines follow one pattern. They fetch a small marker text over
 * HTTP, using proxy and basic-auth settings from Config, and compare it with the marker last
 * stored under the current user's PelbeZo registry key. When the marker has changed they upload
 * over FTP, then store the new marker so that the same marker never triggers another round. The UI
 * handlers swap which panel fills the form and open pages or videos, and most also send a report
 * through AnalyticsURL_Create. Many choose their target by switching on the sender control's Name,
 * so renaming a control in the designer changes what it does.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;
using Microsoft.Win32;
using System.Linq;
using System.Drawing.Drawing2D;
using System.Xml.XPath;

namespace PelbeZo {
    public partial class FormMain : Form {
        /// <summary>
        /// Usage report for the two products selected by SOFTNAME(3) and SOFTNAME(4). The order is:
        /// download the marker, read it, delete the local copy, read the stored marker, and if they
        /// differ create a log file and upload it. After that the marker is written back. The
        /// information travels in the log file's name (last-use date, today's date, user id), not
        /// in its contents. Any early return before the final registry write leaves the old marker
        /// in place, so the whole round is attempted again on a later call.
        /// </summary>
        private void Get_VsUselist_upload()
        {
            //ビューSTYLE利用情報フォルダチェックUPLOAD処理 2020.9.18
            //rikアカウントは起動させない
            if (Config.userid == "rikstaff01" || Config.userid.Contains("normelor")) { return; }
            // Only these two products reach the branch below, which is why one of its two inner
            // blocks always assigns filename.
            if (Config.usesoft != SoftContents.SOFTNAME(3) && Config.usesoft != SoftContents.SOFTNAME(4)) { return; }

            // The marker is downloaded next to the executable and deleted once read, so only its
            // text is kept, in memory.
            string dnpath = FormMain.AppPath + "\\usevs-getchk.txt";

            HTTP_Access hpa = new HTTP_Access();

            // The text of this server file is the trigger. Whenever its content changes, each
            // client uploads once and then records the new text.
            hpa.uri = "http://www.normelor-support.example/pelbezo/usevs-getchk.txt";
            hpa.downfile = dnpath;

            //プロキシサーバーにより設定
            hpa.Paddress = Config.padress;
            hpa.Pport = Config.pport;
            hpa.Pusername = Config.pusername;
            hpa.Ppassword = Config.ppassword;

            hpa.Cusername = Config.BASIC_USERNAME;
            hpa.Cpassword = Config.BASIC_PW;

            try
            {
                // A failed download abandons the method before the registry is read or written.
                hpa.File_HttpDownLoad(Config.connecttype, Config.preq, true);
            }
            catch
            {
                return;
            }

            string vsusegetchk = "";

            try
            {
                System.Text.Encoding sjisEnc = System.Text.Encoding.GetEncoding("shift_jis");

                // The whole file, including any trailing line break, becomes the marker and is
                // later compared verbatim with the stored registry string.
                vsusegetchk = File.ReadAllText(dnpath, sjisEnc);
            }
            catch { return; }

            //属性の取得
            FileInfo fe = new FileInfo(dnpath);

            //ReadOnly属性があれば、解除
            if ((fe.Attributes & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)
            {
                // File.Delete throws on a read-only file, so the attribute is cleared first.
                // Setting Normal also drops any other attributes the file had.
                fe.Attributes = FileAttributes.Normal;
            }

            try
            {
                // If the delete fails the method returns, and the new marker is not recorded.
                File.Delete(dnpath);
            }
            catch { return; }


            //----------ビューSTYLE上での保存アップロード→
            string usexmldate = "";

            //前回対象日時取得
            string difname = "UseViewSTYLEdate";
            try
            {
                // The key is opened read-only. When it is absent the method returns before any
                // upload or registry write, so the key must already exist for this routine to do
                // anything.
                using (Microsoft.Win32.RegistryKey key =
                Microsoft.Win32.Registry.CurrentUser.OpenSubKey(
                    @"Software\NORMELOR\PelbeZo", false))
                {
                    if (key == null)
                    {
                        return;
                    }
                    else
                    {
                        // A missing value reads as an empty string, which differs from any
                        // non-empty marker and therefore triggers an upload.
                        usexmldate = Convert.ToString(key.GetValue(difname, ""));
                    }
                }
            }
            catch
            {
                return;
            }

            DateTime thisday = DateTime.Now;
            // Eight-digit year-month-day text, used as the GetDate part of the log name.
            string thisday_str = thisday.ToString("yyyyMMdd");

            // The upload block runs only when the server marker differs from the stored one. With
            // an equal marker, control falls through to the registry write, which stores the same
            // value again.
            if (usexmldate != vsusegetchk)
            {
                string usexmlpath = "";

                string lastWriteDay = "";
                string filename = "";
                string getUserID = "";
                // An empty user id is replaced by a placeholder, so every log name has an ID
                // segment.
                if (Config.userid != "")
                {
                    getUserID = Config.userid;
                }
                else
                {
                    getUserID = "not-userID";
                }

                try
                {
                    if (Config.usesoft == SoftContents.SOFTNAME(3))
                    {
                        //V7利用確認
                        usexmlpath = "C:\\temp";

                        // The scan looks at *.r3d files in a fixed folder. They are ordered
                        // newest-first by last write time, so the loop below reads the date from
                        // the first element only and breaks.
                        if (System.IO.Directory.Exists(usexmlpath))
                        {
                            // 更新日時の新しいファイルを取得
                            var files = (from f in Directory.GetFiles(usexmlpath, "*.r3d")
                                                orderby File.GetLastWriteTime(f) descending
                                                select f).ToArray();

                            // V7利用有の場合
                            if (files.Count() > 0)
                            {
                                foreach (var lastwritefile in files)
                                {
                                    // This is the last-use date reported for this product: the
                                    // newest .r3d file's write date as yyyyMMdd.
                                    lastWriteDay = File.GetLastWriteTime(lastwritefile).ToString("yyyyMMdd");
                                    break;
                                }

                                //格納場所ファイル名初期化
                                filename = "V7_VsUsdLstDate" + lastWriteDay + "GetDate" + thisday_str + "_ID" + getUserID + ".log";
                            }
                            else
                            {
                                // The no-use names contain no date, so each run produces the same
                                // name. With the append mode used below, an existing file of that
                                // name is reused, not replaced.
                                filename = "V7_VsUsdLstDateNoUse_ID" + getUserID + ".log";
                            }
                        }
                        else
                        { // V7利用無の場合
                            // A missing folder is treated the same as a folder with no matching
                            // files.
                            filename = "V7_VsUsdLstDateNoUse_ID" + getUserID + ".log";
                        }
                    }
                    if (Config.usesoft == SoftContents.SOFTNAME(4))
                    {

                        //V8利用確認
                        usexmlpath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\\Temp";

                        // The presence of this file in the local application data Temp folder
                        // counts as use, and its last write date becomes the reported date.
                        string v8folderfilename = "viewstyle.rvsm";
                        //.rvsmファイルが存在すれば利用有で日時取得
                        if (File.Exists(usexmlpath + "\\" + v8folderfilename))
                        {
                            lastWriteDay = File.GetLastWriteTime(usexmlpath + "\\" + v8folderfilename).ToString("yyyyMMdd");

                            //格納場所ファイル名初期化
                            filename = "V8_VsUsdLstDate" + lastWriteDay + "GetDate" + thisday_str + "_ID" + getUserID + ".log";
                        }
                        else
                        { // V8利用無の場合
                            filename = "V8_VsUsdLstDateNoUse_ID" + getUserID + ".log";
                        }
                    }
                }
                catch
                {
                    // Any error while checking folders or reading file times ends the method
                    // without recording the marker.
                    return;
                }

                // The log is created inside the folder that was just examined, not in the
                // application folder.
                string filepath = usexmlpath + "\\" + filename;

                try
                {
                    // Opening a StreamWriter in append mode and disposing it at once creates an
                    // empty file if none exists and leaves an existing file's contents untouched.
                    // Nothing is written.
                    using (var writer = new StreamWriter(filepath, true, System.Text.Encoding.GetEncoding("Shift_Jis"))) { }
                }
                catch
                {
                    return;
                }

                // The remote name equals the local file name, so the dates and user id encoded in
                // it reach the server unchanged.
                var tgturi = new Uri("ftp://rikcorp.example/" + filename);
                File_Upload fup = new File_Upload();

                //ビューSTYLE利用元は制限ユーザー
                fup.Fusername = Config.USEDVIEWSTYLE_USER;
                fup.Fpassword = Config.USEDVIEWSTYLE_PW;

                try
                {
                    // A failed upload is swallowed and the marker below is still stored, so this
                    // marker does not cause another attempt.
                    fup.FtpUpLoad(filepath, tgturi);

                }
                catch
                {
                }
            }
            //----------ビューSTYLE上でのデータ保存アップロード←

            //日付更新
            try
            {
                // CreateSubKey opens the key for writing, or creates it if it is missing.
                using (Microsoft.Win32.RegistryKey key =
                                   Microsoft.Win32.Registry.CurrentUser.CreateSubKey(
                                    @"Software\NORMELOR\PelbeZo"))
                {
                    if (key != null)
                    {
                        // The value stored is the downloaded marker text itself, not a date,
                        // despite the variable name it is read back into.
                        key.SetValue(difname, vsusegetchk);
                    }
                    else
                    {
                        return;
                    }
                }
            }
            catch
            {
            }


        }

        /// <summary>
        /// Object, material and window usage report for the product selected by SOFTNAME(4) only.
        /// It uses the same marker handshake as Get_VsUselist_upload, with its own registry value,
        /// so the two markers are tracked separately. Two things differ: there is no account
        /// exclusion, and an unchanged marker returns without rewriting the registry. Each of the
        /// three usage text files is uploaded only if it exists. The failure of one does not stop
        /// the others.
        /// </summary>
        private void use_objlist_upload()
        {
            //利用オブジェクトリストアップロード処理 2020.12.4
            if (Config.usesoft != SoftContents.SOFTNAME(4)) { return; }

            // Separate local and remote marker files from the other routine, so the two reports
            // can be triggered independently.
            string dnpath = FormMain.AppPath + "\\useobj-getchk.txt";

            HTTP_Access hpa = new HTTP_Access();

            hpa.uri = "http://www.normelor-support.example/pelbezo/useobj-getchk.txt";
            hpa.downfile = dnpath;

            //プロキシサーバーにより設定
            hpa.Paddress = Config.padress;
            hpa.Pport = Config.pport;
            hpa.Pusername = Config.pusername;
            hpa.Ppassword = Config.ppassword;

            hpa.Cusername = Config.BASIC_USERNAME;
            hpa.Cpassword = Config.BASIC_PW;

            try
            {
                // A failed download ends the method before the stored marker is read.
                hpa.File_HttpDownLoad(Config.connecttype, Config.preq, true);
            }
            catch
            {
                return;
            }

            string useobjgetchk = "";

            try
            {
                System.Text.Encoding sjisEnc = System.Text.Encoding.GetEncoding("shift_jis");

                // Read as Shift_JIS. The exact text, line breaks included, is compared and later
                // embedded in the remote file names.
                useobjgetchk = File.ReadAllText(dnpath, sjisEnc);
            }
            catch { return; }

            //属性の取得
            FileInfo fe = new FileInfo(dnpath);

            //ReadOnly属性があれば、解除
            if ((fe.Attributes & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)
            {
                // The read-only attribute is cleared because File.Delete refuses read-only files.
                fe.Attributes = FileAttributes.Normal;
            }

            try
            {
                // A failed delete returns early and no marker is recorded.
                File.Delete(dnpath);
            }
            catch { return; }


            //----------利用オブジェクト情報のアップロード→
            string usexmldate = "";

            //前回対象日時取得
            try
            {
                using (Microsoft.Win32.RegistryKey key =
                Microsoft.Win32.Registry.CurrentUser.OpenSubKey(
                    @"Software\NORMELOR\PelbeZo", false))
                {
                    // A missing key means no previous state is available, and the method stops
                    // without uploading.
                    if (key == null)
                    {
                        return;
                    }
                    else
                    {
                        // The UseObjList value holds the marker from the last completed round. If
                        // the value is missing it reads as an empty string.
                        usexmldate = Convert.ToString(key.GetValue("UseObjList", ""));
                    }
                }
            }
            catch
            {
                return;
            }

            DateTime dt = DateTime.Now;
            // Timestamp down to the second (two-digit year, then month, day, hour, minute,
            // second). It gives every round its own remote names, even for the same user and
            // marker.
            string dt_str = dt.ToString("yyMMddHHmmss");

            //公開共通フォルダパス
            string commonAppData = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData);

            string userPart = "";

            // Only a changed marker leads to uploads. The else branch returns without touching the
            // registry.
            if (usexmldate != useobjgetchk)
            {
                // Without a user id, the remote names carry a placeholder in the user segment.
                if (Config.userid != "")
                {
                    userPart = Config.userid;
                }
                else
                {
                    userPart = "not-userID";
                }

                // Console output is diagnostic only and has no effect on the flow.
                Console.WriteLine("UseObjDay" + usexmldate);
                // The source files sit in the common application data vendor folder and are named
                // from SOFTNAME(4) plus a fixed suffix.
                string filepath = commonAppData + "\\NORMELOR\\" + SoftContents.SOFTNAME(4) + " object usage.txt";
                Console.WriteLine(filepath);
                if (System.IO.File.Exists(filepath))
                {
                    // The remote name is joined as marker, product, user, timestamp and kind,
                    // separated by underscores. For example, marker A, product P and user u1 give
                    // A_P_u1_<timestamp>_objectusage.txt.
                    var tgturi = new Uri("ftp://rikcorp.example/" + useobjgetchk + "_" + SoftContents.SOFTNAME(4) + "_" + userPart + "_" + dt_str + "_objectusage.txt");
                    File_Upload fup = new File_Upload();

                    //利用オブジェクト送信元は制限ユーザー
                    fup.Fusername = Config.USEDOBJ_USER;
                    // All three usage uploads use the same restricted FTP account from Config.
                    fup.Fpassword = Config.USEDOBJ_PW;

                    try
                    {
                        // Errors are swallowed here so that the material and window uploads are
                        // still attempted.
                        fup.FtpUpLoad(filepath, tgturi);
                    }
                    catch
                    {
                    }

                }
                // The same pattern is repeated for the material usage file. An absent file is
                // skipped without error.
                filepath = commonAppData + "\\NORMELOR\\" + SoftContents.SOFTNAME(4) + " material usage.txt";

                if (System.IO.File.Exists(filepath))
                {
                    var tgturi = new Uri("ftp://rikcorp.example/" + useobjgetchk + "_" + SoftContents.SOFTNAME(4) + "_" + userPart + "_" + dt_str + "_materialusage.txt");
                    File_Upload fup = new File_Upload();

                    //利用オブジェクト送信元は制限ユーザー
                    fup.Fusername = Config.USEDOBJ_USER;
                    fup.Fpassword = Config.USEDOBJ_PW;

                    try
                    {
                        fup.FtpUpLoad(filepath, tgturi);
                    }
                    catch
                    {
                    }
                }
                // The same pattern again for the window usage file.
                filepath = commonAppData + "\\NORMELOR\\" + SoftContents.SOFTNAME(4) + " window usage.txt";

                if (System.IO.File.Exists(filepath))
                {
                    var tgturi = new Uri("ftp://rikcorp.example/" + useobjgetchk + "_" + SoftContents.SOFTNAME(4) + "_" + userPart + "_" + dt_str + "_windowusage.txt");
                    File_Upload fup = new File_Upload();
                    //利用オブジェクト送信元は制限ユーザー
                    fup.Fusername = Config.USEDOBJ_USER;
                    fup.Fpassword = Config.USEDOBJ_PW;

                    try
                    {
                        fup.FtpUpLoad(filepath, tgturi);
                    }
                    catch
                    {
                    }
                }
            }
            else
            {
                // With an unchanged marker nothing is uploaded and the stored marker stays as it
                // is.
                return;
            }
            //----------利用オブジェクト情報のアップロード←

            //日付更新
            try
            {
                // This point is reached after all three attempts, whether or not they succeeded.
                using (Microsoft.Win32.RegistryKey key =
                                   Microsoft.Win32.Registry.CurrentUser.CreateSubKey(
                                    @"Software\NORMELOR\PelbeZo"))
                {
                    if (key != null)
                    {
                        // Storing the marker ends the round. The next call uploads again only
                        // after the server marker changes.
                        key.SetValue("UseObjList", useobjgetchk);
                    }
                    else
                    {
                        return;
                    }
                }
            }
            catch
            {
            }
        }

        //ＰＣ活用のヒントBOOK　2016.10.24
        void Button_PCintro_Click(object sender, EventArgs e) {
            // The PDF is opened through the shell's default handler. If that fails, the error is
            // ignored and the report below is still sent.
            string pccatalogURL = "http://products.rikcorp.example/pdf/pcbook.pdf";
            try {
                System.Diagnostics.Process.Start(pccatalogURL);
            } catch { }

            AnalyticsURL_Create ac = new AnalyticsURL_Create();
            // The report is sent by navigating the webBrowser_Analytics control to a URL built for
            // this specific download.
            webBrowser_Analytics.Navigate(ac.PCbookPDF_DL_URL_Create());
        }

        //バージョン機能比較ボタン 2016.12.9
        void Button_VerComp_Click(object sender, EventArgs e)
        {
            //自動報告
            AnalyticsURL_Create ac = new AnalyticsURL_Create();
            // Unlike the PDF button, this handler does not navigate webBrowser_Analytics. It
            // passes the page URL and a fixed report label to URL_ProcessStart.
            ac.URL_ProcessStart("http://products.rikcorp.example/st_list/belreto/ver_hikaku/", "BELRETOVer-hikaku");
        }

        //製品概要ウェブブラウザAPI 2020.1.28
        private void button_products_Click(object sender, EventArgs e)
        {
            // Any exception from the report calls is swallowed, so a failure there gives no
            // feedback.
            try
            {
                //自動報告
                AnalyticsURL_Create ac = new AnalyticsURL_Create();
                //Webページ別リンク先ボタンＵＲＩとボタン名のセット
                ac.URL_ProcessStart("http://products.rikcorp.example/", button_products.Name);
                // The button's Name is the report label for both calls, so renaming the control
                // changes the reported label.
                webBrowser_Analytics.Navigate(ac.RIKconURL_Create("http://products.rikcorp.example/", button_products.Name));
            }
            catch { }
        }

        #region ポイント履歴
        //メニュー→履歴ボタン  2017.1.5
        void button_History_Click(object sender, EventArgs e)
        {
            //受講案内フラグ
            bool kousyu = false;

            //あと、X日受講手続き文字表示してたら、ON
            if (label_kousyuzan.Visible)
            {
                // The flag is read before the panels are switched, because Control.Visible returns
                // false once a containing control is hidden.
                kousyu = true;
            }

            // The panel swap follows the same order used throughout: hide menu and home, show the
            // target and let it fill the form, show the back arrow, then set the header text and
            // position.
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_PurchaseHistory.Visible = true;
            panel_PurchaseHistory.Dock = DockStyle.Fill;

            PictureBox_BackArrow.Visible = true;

            Label_Menu.Text = "履歴";
            // MenuLocationPoint is shared by every screen switch, so all screens place the header
            // at the same point.
            Label_Menu.Location = MenuLocationPoint;

            // Forces the label to repaint now, before the modal dialog below blocks the message
            // loop.
            label_kousyuzan.Update();

            //＊学びの履歴→受講手続き案内表示
            if (kousyu)
            {
                // Selects the second history tab before the notice is shown.
                tabControlHistory.SelectedIndex = 1;

                FormKousyuLimit fkl = new FormKousyuLimit();
                // Requires label_kousyuzan.Tag to be set whenever the label is visible. The
                // remaining-days text is passed as a string.
                fkl.zanday = label_kousyuzan.Tag.ToString();
                fkl.ShowDialog(this);
                // A form shown with ShowDialog is not disposed when it closes, so it is disposed
                // explicitly here.
                fkl.Dispose();
            }
        }

        //=====履歴各利用製品リストビュークリック時 =====   2019.6.5
        private void listViewBELRETO_Click(object sender, EventArgs e)
        {
            // The four product list views share one handler and differ only in which list is
            // passed.
            HistoryListviewItemClk(listViewBELRETO);
        }
        private void listViewPRESEN_Click(object sender, EventArgs e)
        {
            HistoryListviewItemClk(listViewPRESEN);
        }
        private void listViewVIEWSTYLE_Click(object sender, EventArgs e)
        {
            HistoryListviewItemClk(listViewVIEWSTYLE);
        }
        private void listViewOtherProdcts_Click(object sender, EventArgs e)
        {
            HistoryListviewItemClk(listViewOtherProdcts);
        }

        //履歴各ボタンクリック時のWEBブラウザ起動と自動送信処理
        private void HistoryListviewItemClk(ListView listview)
        {
            // A click with no selection does nothing.
            if (listview.SelectedItems.Count > 0)
            {
                AnalyticsURL_Create ac = new AnalyticsURL_Create();
                try
                {
                    // The link lives in the Tag of the second subitem and the title in the first
                    // subitem's Tag. A missing Tag or subitem throws, and the catch below silently
                    // ignores it.
                    string urldata = listview.SelectedItems[0].SubItems[1].Tag.ToString();
                    if (urldata == ""){
                        // An empty link ends the click before anything is opened or reported.
                        return;
                    }
                    // The history panel's Name is the report label for every product list.
                    ac.URL_ProcessStart(urldata, panel_PurchaseHistory.Name);

                    //PelbeZoボタンリンク先ＵＲＩと見出しのセット
                    string titledata = listview.SelectedItems[0].SubItems[0].Tag.ToString();
                    // The title text, not the link, is sent as the report subject.
                    webBrowser_Analytics.Navigate(ac.RIKconURL_Create(titledata, panel_PurchaseHistory.Name));
                }
                catch { }
            }
        }
        #endregion

        #region 学ぶ
        /// <summary>
        /// Reuses the same screen switch that the study button performs, minus the scroll reset.
        /// </summary>
        void button_MoveSeminar_Click(object sender, EventArgs e)
        {
            //学ぶ画面起動
            MovieSeminar_View();
        }

        //学ぶ画面表示
        private void MovieSeminar_View()
        {
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_MovieLineup.Visible = true;
            panel_MovieLineup.Dock = DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "学ぶ";
            Label_Menu.Location = MenuLocationPoint;
            // Gives the lineup panel focus so that it receives keyboard input.
            panel_MovieLineup.Focus();

        }

        #region プレミアム動画一覧に飛ばす処理
        /// <summary>
        /// プレミアム動画一覧に飛ばす処理
        /// </summary>
        private void pictureBox_MovieLineup_Click(object sender, EventArgs e)
        {
            // The list is shown first so that the scroll set below applies to the now visible,
            // docked panel.
            MovieList_View();

            string name = "";
            //ボタンクリック時
            if (sender.GetType().Equals(typeof(Button)))
            {
                name = ((Button)sender).Name.ToString();
            }
            else if (sender.GetType().Equals(typeof(PictureBox)))
            {
                name = ((PictureBox)sender).Name.ToString();
            }

            // Each picture and its matching button share a case, so both scroll to the same
            // section. These offsets must follow the list's layout whenever sections move.
            switch (name){

                //RC_Ceramarender3D猛特訓講座
                case "pictureBox_ParsLvupRC":
                case "btnMovie_ParsLvupRC":
                    // AutoScrollPosition is set with positive coordinates, even though reading it
                    // back returns negative values.
                    panel_MovieList.AutoScrollPosition = new Point(0, 538);    // 縦スクロール
                    break;

                //RC_人物LVUP講座
                case "pictureBox_ParsLvupLT":
                case "btnMovie_ParsLvupLT":
                    panel_MovieList.AutoScrollPosition = new Point(0, 1823);
                    break;

                case "pictureBox_ParsLvupRt":
                case "btnMovie_ParsLvupRt":
                    panel_MovieList.AutoScrollPosition = new Point(0, 2667);
                    break;

                //RC_写真合成講座
                case "pictureBox_RCcm4D":
                case "btnMovie_RCcm4D":
                    panel_MovieList.AutoScrollPosition = new Point(0, 3364);
                    break;

                //VS_建物講座
                case "pictureBox_Tatemonokousyu":
                case "btnMovie_Tatemonokousyu":
                    panel_MovieList.AutoScrollPosition = new Point(0, 4233);
                    break;

                //VS_写真合成講座
                case "pictureBox_RCphotgousei":
                case "btnMovie_RCphotgousei":
                    panel_MovieList.AutoScrollPosition = new Point(0, 5444);
                    break;

                //VS_人物講座
                case "pictureBox_VSkousyu":
                case "btnMovie_VSkousyu":
                    panel_MovieList.AutoScrollPosition = new Point(0, 6129);
                    break;

                //PB_人物講座
                case "pictureBox_PBkousyu":
                case "btnMovie_PBkousyu":
                    panel_MovieList.AutoScrollPosition = new Point(0, 6704);
                    break;

                default:
                    // Unrecognised names start the list at the top.
                    panel_MovieList.AutoScrollPosition = new Point(0, 0);
                    break;
            }

        }
        #endregion

        /// <summary>
        /// プレミアム動画一覧
        /// </summary>
        private void MovieList_View()
        {
            // Hides only the lineup and seminar panels. It relies on the menu and home panels
            // having been hidden by the screen it is reached from.
            panel_MovieLineup.Visible = false;
            panel_MovieSeminar.Visible = false;
            panel_MovieList.Visible = true;
            panel_MovieList.Dock = DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "プレミアム動画一覧";
            Label_Menu.Location = MenuLocationPoint;

            panel_MovieList.Focus();
        }


        /// <summary>
        /// プレミアム動画一覧から動画再生
        /// </summary>
        private void pb_Click(object sender, EventArgs e)
        {
            string url = "";
            string diyname = "";

            // The direct cast requires that this handler is wired only to PictureBox controls.
            string pbname = ((PictureBox)sender).Name.ToString();

            // Each thumbnail name maps to a player URL and to the key used in the viewing report.
            // Both must be added together for a new video.
            switch (pbname)
            {

                /*▼----RC builder3D----▼*/

                case "pb_RcSpupJyunbi":
                    url = "https://player.vimeo.com/video/194945539";
                    diyname = "RcSpupJyunbi";
                    break;

                case "pb_RcSpupSakuzu":
                    url = "https://player.vimeo.com/video/196686042";
                    diyname = "RcSpupSakuzu";
                    break;

                /*▼----写真合成 (スーパー猛特訓VS / RC Builder3D + Cam4D編) ----▼*/

                case "pb_PhotGousei01Kihon":
                    url = "https://player.vimeo.com/video/200939724";
                    diyname = "PhotGousei01Kihon";
                    break;

                case "pb_PhotGousei02Ashi":
                    url = "https://player.vimeo.com/video/200939680";
                    diyname = "PhotGousei02Ashi";
                    break;

                case "pb_PhotGousei03Ouyou":
                    url = "https://player.vimeo.com/video/200941150";
                    diyname = "PhotGousei03Ouyou";
                    break;

                /*▼---- （スーパー猛特訓RC Ceramarender3D编） ----▼*/

                case "pb_Rendering01":
                    url = "https://player.vimeo.com/video/199111455";
                    diyname = "Rendering01";
                    break;

                case "pb_Rendering02":
                    url = "https://player.vimeo.com/video/199111507";
                    diyname = "Rendering02";
                    break;
                case "pb_Rendering03":
                    url = "https://player.vimeo.com/video/199111571";
                    diyname = "Rendering03";
                    break;
                case "pb_Rendering04":
                    url = "https://player.vimeo.com/video/199111639";
                    diyname = "Rendering04";
                    break;

                /*▼---- 建物猛特訓RC ----▼*/
                case "pb_TatemonoBase01":
                    url = "https://player.vimeo.com/video/200283447";
                    diyname = "TatemonoBase01";
                    break;
                case "pb_TatemonoBase02":
                    url = "https://player.vimeo.com/video/200778393";
                    diyname = "TatemonoBase02";
                    break;
                case "pb_TatemonoBase03":
                    url = "https://player.vimeo.com/video/200778281";
                    diyname = "TatemonoBase03";
                    break;
                case "pb_TatemonoToi0102":
                    url = "https://player.vimeo.com/video/200784512";
                    diyname = "TatemonoToi0102";
                    break;
                case "pb_TatemonoToi03":
                    url = "https://player.vimeo.com/video/200794563";
                    diyname = "TatemonoToi03";
                    break;
                case "pb_TatemonoToi04":
                    url = "https://player.vimeo.com/video/200794622";
                    diyname = "TatemonoToi04";
                    break;

                /*▼---- ビューSTYLE猛特訓VS ----▼*/
                case "pb_ViewSTYLE01":
                    url = "https://player.vimeo.com/video/201116791";
                    diyname = "ViewSTYLE01";
                    break;
                case "pb_ViewSTYLE02":
                    url = "https://player.vimeo.com/video/201116943";
                    diyname = "ViewSTYLE02";
                    break;
                case "pb_ViewSTYLE03":
                    url = "https://player.vimeo.com/video/201116725";
                    diyname = "ViewSTYLE03";
                    break;

                /*▼---- （人物の光編） ----▼*/
                case "pb_PersLvupLight01":
                    url = "https://player.vimeo.com/video/203425498";
                    diyname = "PersLvupLight01";
                    break;

                case "pb_PersLvupLight02":
                    url = "https://player.vimeo.com/video/204859017";
                    diyname = "PersLvupLight02";
                    break;

                case "pb_PersLvupLight03":
                    url = "https://player.vimeo.com/video/204859219";
                    diyname = "PersLvupLight03";
                    break;

                case "pb_PersLvupLight04":
                    url = "https://player.vimeo.com/video/204858886";
                    diyname = "PersLvupLight04";
                    break;

                /*▼---- 人物LVUP（レタッチ編） ----▼*/

                case "pb_PersLvupRetouch01":
                    url = "https://player.vimeo.com/video/223583631";
                    diyname = "PersLvupRetouch01";
                    break;

                case "pb_PersLvupRetouch02":
                    url = "https://player.vimeo.com/video/223582131";
                    diyname = "PersLvupRetouch02";
                    break;

                case "pb_PersLvupRetouch03":
                    url = "https://player.vimeo.com/video/223582321";
                    diyname = "PersLvupRetouch03";
                    break;

                /*▼---- プレゼン（基礎編1） 基礎・VS関連----▼*/

                case "pb_Presen01":
                    url = "https://player.vimeo.com/video/223581956";
                    diyname = "Presen01";
                    break;

                /*▼---- プレゼン（基礎編2） VS関連----▼*/

                case "pb_Presen02":
                    url = "https://player.vimeo.com/video/223586450";
                    diyname = "Presen02";
                    break;

                /*▼---- RIKCAD猛特訓LT編動画 ----▼*/
                case "pb_PersLvupBELRETO01":
                    url = "https://player.vimeo.com/video/224135961";
                    diyname = "PersLvupBELRETO01";
                    break;

                case "pb_PersLvupBELRETO02":
                    url = "https://player.vimeo.com/video/224136455";
                    diyname = "PersLvupBELRETO02";
                    break;

                case "pb_PersLvupBELRETO03":
                    url = "https://player.vimeo.com/video/224136131";
                    diyname = "PersLvupBELRETO03";
                    break;

                case "pb_PersLvupBELRETO04":
                    url = "https://player.vimeo.com/video/224136408";
                    diyname = "PersLvupBELRETO04";
                    break;

                case "pb_PersLvupBELRETO05":
                    url = "https://player.vimeo.com/video/224136040";
                    diyname = "PersLvupBELRETO05";
                    break;

                case "pb_PersLvupBELRETO06":
                    url = "https://player.vimeo.com/video/224136205";
                    diyname = "PersLvupBELRETO06";
                    break;

                default:
                    url = "";
                    diyname = "";
                    break;
            }
            // A name with no case returns before anything is reported or opened.
            if (url == "") { return; }

            //レポートリンク 2019.6.5
            try
            {
                AnalyticsURL_Create ac = new AnalyticsURL_Create();
                // The view is reported before the player opens. A reporting failure does not stop
                // playback.
                webBrowser_Analytics.Navigate(ac.MovieReportURL_Create(diyname));
            }
            catch { }

            //動画用宣言→　設定で動画起動可能にする
            FormMovie fm = new FormMovie();
            // movieurl must be assigned before ShowDialog. The player form is modal and disposed
            // once it closes.
            fm.movieurl = url;
            fm.ShowDialog();
            fm.Dispose();
        }
        #endregion

        #region ★プレミアムセミナーとは
        /// <summary>
        /// プレミアムセミナーとは画面表示
        /// </summary>
        void button_WhatPresemi_Click(object sender, EventArgs e)
        {
            /*▼---- 学ぶ画面 プレミアムセミナーとは-プレミアムセミナーとはボタン ----▼ */
            FormWhatPresemi fwp = new FormWhatPresemi();
            // Shown modal without an owner and disposed after it closes.
            fwp.ShowDialog();
            fwp.Dispose();
        }
        #endregion

        #region ☆プレミアム動画データのダウンロードボタン
        /// <summary>
        /// プレミアム動画データのダウンロード
        /// </summary>
        /// <param name="sender"></param>
        private void btManualDL_Click(object sender, EventArgs e)
        {
            /*▼---- ボタン押した時、それぞれのDLページへ飛ばす。 ----▼*/

            string name = "";
            string srv_path = "http://www.rikcorp.example/premiummovie/manual/";
            string url = "";

            // The button's Name selects both the zip file and the report key.
            string path = ((Button)sender).Name.ToString();

            // All manual archives share the one folder in srv_path, and each case only appends its
            // file name.
            switch (path)
            {

                // ビューSTYLE猛特訓VS
                case "btManualDL_PresenView":
                    url = srv_path + "Manual_PresenWalk.zip";
                    name = "ManualDL_PresenView";
                    break;

                // ３D画像合成(RC Builder3D+V-Ray編) 
                case "btManualDL_SyashinGousei":
                    url = srv_path + "Manual_SyashinGousei.zip";
                    name = "ManualDL_SyashinGousei";
                    break;

                case "btManualDL_Rendering":
                    url = srv_path + "Manual_Rendering.zip";
                    name = "ManualDL_Rendering";
                    break;

                case "btManualDL_SakuzuHiroidashi":
                    url = srv_path + "Manual_SakuzuHiroidashi.zip";
                    name = "ManualDL_SakuzuHiroidashi";
                    break;

                case "btManualDL_Morf":
                    url = srv_path + "Manual_Morf.zip";
                    name = "ManualDL_Morf";
                    break;

                case "btManualDL_PersLvup":
                    url = srv_path + "Manual_PersLvup.zip";
                    name = "ManualDL_PersLvup";
                    break;

                case "btManualDL_Ligthting":
                    url = srv_path + "Manual_Ligthting.zip";
                    name = "ManualDL_Ligthting";
                    break;

                case "btManualDL_Retouch":
                    url = srv_path + "Manual_Retouch.zip";
                    name = "ManualDL_Retouch";
                    break;

                case "btManualDL_Tatemono":
                    url = srv_path + "Manual_Tatemono.zip";
                    name = "ManualDL_Tatemono";

                    break;

                case "btManualDL_SakuzuUp":
                    url = srv_path + "Manual_SakuzuUp.zip";
                    name = "ManualDL_SakuzuUp";
                    break;


                // An unknown name leaves url and name empty. The report is still sent with an
                // empty key, and Process.Start on an empty string throws, so the error dialog
                // below shows its message.
                default:
                    break;

            }

            //レポートリンク 2019.6.5
            try
            {
                AnalyticsURL_Create ac = new AnalyticsURL_Create();
                webBrowser_Analytics.Navigate(ac.MvManualDataDLReportURL_Create(name));
            }
            catch { }

            try
            {
                // The download URL is opened through the shell. Unlike most handlers here, a
                // failure is shown to the user.
                System.Diagnostics.Process.Start(url);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }
        #endregion

        #region ★プレミアム動画練習用データのダウンロードボタン
        /// <summary>
        /// プレミアム動画練習用データのダウンロード
        /// </summary>
        /// <param name="sender"></param>
        private void btPracticeDL_Click(object sender, EventArgs e)
        {
            /*▼---- ボタン押した時、それぞれのDLページへ飛ばす。 ----▼*/

            string name = "";
            string srv_path = "http://www.rikcorp.example/premiummovie/caddata/";
            string url = "";

            // The button's Name selects both the archive and the report key.
            string path = ((Button)sender).Name.ToString();

            switch (path)
            {

                // ビューSTYLE猛特訓VS8.0以降
                case "btPracticeDL_PresenView":
                    url = srv_path + "Practice_PresenView.zip";
                    name = "PracticeDL_PresenView";
                    break;

                // ビューSTYLE猛特訓VS5.9以前
                case "btPracticeDL_PresenView59":
                    url = srv_path + "Practice_PresenViewV5.zip";
                    // Most version variants below reuse the newer variant's report key, so the
                    // reports cannot tell them apart. This case is the exception and has its own
                    // key.
                    name = "PracticeDL_PresenView5";
                    break;

                // ３D画像合成(RC Builder3D+V-Ray編) 8.0以降
                case "btPracticeDL_SyashinGousei":
                    url = srv_path + "Practice_SyashinGousei.zip";
                    name = "PracticeDL_SyashinGousei";
                    break;

                // ３D画像合成(RC Builder3D+V-Ray編) 5.9以前
                case "btPracticeDL_SyashinGousei59":
                    url = srv_path + "Practice_SyashinGouseiV5.zip";
                    // Same report key as the newer archive above, so only the file differs.
                    name = "PracticeDL_SyashinGousei";
                    break;

                // ３Dカスタムモデリングマニュアル(RC Builder3D) 8.0以降
                case "btPracticeDL_Rendering":
                    url = srv_path + "Practice_Rendering.zip";
                    name = "PracticeDL_Rendering";
                    break;

                // ３Dカスタムモデリングマニュアル(RC Builder3D) 7.9以前
                case "btPracticeDL_Rendering79":
                    url = srv_path + "Practice_RenderingV7.zip";
                    name = "PracticeDL_Rendering";
                    break;

                // 下地図描き出しカスタムモデリングマニュアル(RC Builder3D) 8.0以降
                case "btPracticeDL_SakuzuHiroidashi":
                    url = srv_path + "Practice_SakuzuHiroidashi.zip";
                    name = "PracticeDL_SakuzuHiroidashi";
                    break;

                // 下地図描き出しカスタムモデリングマニュアル(RC Builder3D) 7.9以前
                case "btPracticeDL_SakuzuHiroidashi79":
                    url = srv_path + "Practice_SakuzuHiroidashiV7.zip";
                    name = "PracticeDL_SakuzuHiroidashi";
                    break;

                // 変形カスタムモデリングマニュアル(RC Builder3D) 8.0以降
                case "btPracticeDL_Morf":
                    url = srv_path + "Practice_Morf.zip";
                    name = "PracticeDL_Morf";
                    break;

                // 変形カスタムモデリングマニュアル(RC Builder3D) 7.9以前
                case "btPracticeDL_Morf79":
                    url = srv_path + "Practice_MorfV7.zip";
                    name = "PracticeDL_Morf";
                    break;

                // 人物LVUP8.0以降
                case "btPracticeDL_PersLvup":
                    url = srv_path + "Practice_PersLvup.zip";
                    name = "PracticeDL_PersLvup";
                    break;

                // 人物LVUP5.9以前
                case "btPracticeDL_PersLvup59":
                    url = srv_path + "Practice_PersLvupV5.zip";
                    name = "PracticeDL_PersLvup";
                    break;

                // ライティング編8.0以降
                case "btPracticeDL_Ligthting":
                    url = srv_path + "Practice_Ligthting.zip";
                    name = "PracticeDL_Ligthting";
                    break;

                // ライティング編7.9以前
                case "btPracticeDL_Ligthting79":
                    url = srv_path + "Practice_LigthtingV7.zip";
                    name = "PracticeDL_Ligthting";
                    break;

                // レタッチ編
                case "btPracticeDL_Retouch":
                    url = srv_path + "Practice_Retouch.zip";
                    name = "PracticeDL_Retouch";

                    break;

                // 建物講座 8.0以降
                case "btPracticeDL_Tatemono":
                    url = srv_path + "Practice_Tatemono.zip";
                    name = "PracticeDL_Tatemono";
                    break;

                // 建物講座 5.9以前
                case "btPracticeDL_Tatemono59":
                    url = srv_path + "Practice_TatemonoV5.zip";
                    name = "PracticeDL_Tatemono";
                    break;

                // RIKCAD猛特訓
                case "btPracticeDL_SakuzuUp":
                    url = srv_path + "Practice_SakuzuUp.zip";
                    name = "PracticeDL_SakuzuUp";
                    break;

                // RIKCAD猛特訓 5.9以前
                case "btPracticeDL_SakuzuUp59":
                    url = srv_path + "Practice_SakuzuUpV5.zip";
                    name = "PracticeDL_SakuzuUp";
                    break;


                // An unmatched name sends an empty report key and leads to the error dialog,
                // because url stays empty.
                default:
                    break;

            }

            //レポートリンク 2019.6.5
            try
            {
                AnalyticsURL_Create ac = new AnalyticsURL_Create();
                webBrowser_Analytics.Navigate(ac.MvPracticeDataDLReportURL_Create(name));
            }
            catch { }

            try
            {
                // Failures are shown in a message box with the exception text.
                System.Diagnostics.Process.Start(url);
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }
        #endregion

        private void panel_MovieList_Scroll(object sender, ScrollEventArgs e)
        {
        }

        //ボタンから直接楽しく学ぶ画面を使用 2020.7.20
        void button_Study_Click(object sender, EventArgs e)
        {
            // The same screen switch as MovieSeminar_View, with a scroll reset added at the end.
            panel_Menu.Visible = false;
            panel_Home.Visible = false;
            panel_MovieLineup.Visible = true;
            panel_MovieLineup.Dock = DockStyle.Fill;
            PictureBox_BackArrow.Visible = true;
            Label_Menu.Text = "学ぶ";
            Label_Menu.Location = MenuLocationPoint;

            // Focus is given before scrolling, so the lineup panel receives input.
            panel_MovieLineup.Focus();

            //楽しく学ぼう画面は先頭へ
            panel_MovieLineup.AutoScrollPosition = new Point(0, 0);

        }

        //スグ申し込み（楽しく学ぶ画面に飛ばす） 2019.1.18 

        /// <summary>
        /// 各支社分で対応
        /// </summary>
        
        void button_semiEigyosyo_Click(object sender, EventArgs e)
        {
            //変数初期化
            string hostBranchCode = "";

            //今日の日付をセット(申し込み画面のフォームに日付初期表示)
            DateTime tdt = DateTime.Today;
            // The short date depends on the current culture, and EscapeDataString percent-encodes
            // its separators, for example a slash becomes %2F, so it can be placed in the query
            // string.
            string maxdate = Uri.EscapeDataString(tdt.ToShortDateString());

            string Url = "https://normelor-service.example/form/seminar/courses/?hostBranchCode=";

            // Maps each branch button to its query value. An unmatched name leaves the value
            // empty, so the URL lists courses without a branch filter value.
            switch (((Button)sender).Name)
            {
                case "button_semiSendai":
                    hostBranchCode = "sendai";
                    break;

                case "button_semiTokyo":
                    hostBranchCode = "tokyo";
                    break;

                case "button_semiNagoya":
                    hostBranchCode = "nagoya";
                    break;

                case "button_semiOsaka":
                    hostBranchCode = "osaka";
                    break;

                case "button_semiHiroshima":
                    hostBranchCode = "hiroshima";
                    break;

                case "button_semiFukuoka":
                    hostBranchCode = "fukuoka";
                    break;

            }

            try
            {
                // The same URL is built twice: once to open it, once as the report subject. Both
                // use the study panel's name as the label.
                AnalyticsURL_Create ac = new AnalyticsURL_Create();

                //自動報告
                ac.URL_ProcessStart(Url + hostBranchCode + "&dateFrom=" + maxdate, panel_study.Name);

                //他リンクボタン先からのＵＲＩと見出しリンク
                webBrowser_Analytics.Navigate(ac.RIKconURL_Create(Url + hostBranchCode + "&dateFrom=" + maxdate, panel_study.Name));
            }
            catch { }
        }

        #region データの更新


        //オートアップデートプログラムのピクチャーボックス
        //ユーザ更新プログラムのダウンロードページに移動
        private void linkLabelGMDL_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            // The panel and two buttons are dimmed while the modal check dialog is open, then
            // restored after it closes.
            panel_Autoup.BackColor = System.Drawing.Color.Silver;
            button_DataUpdate.BackColor = System.Drawing.Color.LightGray;
            button_treeSurvey.BackColor = System.Drawing.Color.LightGray;

            FormBELRETOVerCheck downdata = new FormBELRETOVerCheck();
            // GmChk is set before the dialog is shown.
            downdata.GmChk = true;//強制GM版

            downdata.ShowDialog(this);
            // The modal dialog is disposed after closing.
            downdata.Dispose();

            panel_Autoup.BackColor = System.Drawing.SystemColors.Control;
            // The restored colours are written out here, so they must be kept in step with the
            // designer's defaults for these buttons.
            button_DataUpdate.BackColor = Color.FromArgb(255, 150, 2);
            button_treeSurvey.BackColor = Color.OrangeRed;
        }

        #endregion

        //RC YouTubeチャンネルボタン
        private void button1_Click(object sender, EventArgs e)
        {
            //レポートURL
            var actionURL = "https://www.youtube.com/channel/UCoSzUhDlhYIFfd-hmVuE60g/";
            //自動報告
            AnalyticsURL_Create ac = new AnalyticsURL_Create();
            // Reported under the fixed label study.
            ac.URL_ProcessStart(actionURL, "study");
        }

        //レッスン1動画ボタン
        private void button_lesn1mv_Click(object sender, EventArgs e)
        {
            string url = "";
            string diyname = "";

            // Maps each lesson button to a player URL and a report key. Unlike pb_Click there is
            // no empty check, so an unmatched name still reports an empty key and opens the player
            // with an empty URL.
            switch (((Button)sender).Name.ToString())
            {
                case "button_lesn1mv01":
                    url = "https://player.vimeo.com/video/408669874";
                    diyname = "Lesson1_Movie01";
                    break;

                case "button_lesn1mv02":
                    url = "https://player.vimeo.com/video/408670065";
                    diyname = "Lesson1_Movie02";
                    break;

                case "button_lesn1mv03":
                    url = "https://player.vimeo.com/video/408670157";
                    diyname = "Lesson1_Movie03";
                    break;

                case "button_lesn1mv04":
                    url = "https://player.vimeo.com/video/408670292";
                    diyname = "Lesson1_Movie04";
                    break;
            }

            //レポートリンク
            try
            {
                AnalyticsURL_Create ac = new AnalyticsURL_Create();
                webBrowser_Analytics.Navigate(ac.MovieReportURL_Create(diyname));
            }
            catch { }

            // Shown modal and disposed after closing, as in pb_Click.
            FormMovie fm = new FormMovie();
            fm.movieurl = url;
            fm.ShowDialog();
            fm.Dispose();
        }

        //オンライン予約申し込みボタン
        private void button_OnlineKousyuMoushikomi_Click(object sender, EventArgs e)
        {
            try
            {
                // Opened through the shell. Any failure is ignored without notice.
                System.Diagnostics.Process.Start("http://products.rikcorp.example/onlineclass/");
            }
            catch { }

        }


        //パース機能追加講習製品学習用データ初回セットアップページへ　2017.3.22
        //データダウンロードページボタンから飛ぶ　irdDL    
        private void button_irdDL_Click(object sender, EventArgs e)
        {
            try
            {
                //ボタンのTagからURL取得
                string urltxt = ((Button)sender).Tag.ToString();
                // The target URL comes from the button's Tag, so one handler serves every download
                // button. A missing Tag throws inside the try and is ignored.
                Process.Start(urltxt);

            }
            catch { }
        }

        //動作環境案内
        private void LowerVersionGuide_Click(object sender, EventArgs e)
        {
            // Shown modal with this form as owner, then disposed.
            FormLowerVersionGuide flvg = new FormLowerVersionGuide();
            flvg.ShowDialog(this);
            flvg.Dispose();
        }


        //RIKデザインサービス 2020.6.26
        void button_rikds_Click(object sender, EventArgs eventArgs)
        {
            // OpenTrackedLink receives the URL, the inquiry panel's name as the report label, and
            // the display title.
            OpenTrackedLink("https://products.rikcorp.example/ds/", panel_Inquiry.Name, "作図代行RIKデザインサービス");
        }
        //みどりの就活
        void button_midorisyukatsu_Click(object sender, EventArgs e)
        {
            string holijynUrl = "https://jobhunt-portal.example/";

            // Same call shape as the other inquiry links, with a different URL and title.
            OpenTrackedLink(holijynUrl, panel_Inquiry.Name, "みどりの就活");
        }
        //みどりのキャリア セミナーと20の職業体験授業
        void button_midoricareer_Click(object sender, EventArgs e)
        {
            string holijynUrl = "https://career-class.example/";

            // Also reported under the inquiry panel's name.
            OpenTrackedLink(holijynUrl, panel_Inquiry.Name, "みどりのキャリア");
        }

        //プレセミナー別ページ飛ばし関数(高速処理)　移転用 2020.9.4
        void button_ToPresemiWEB_Click(object sender, EventArgs e)
        {
            //プレセミナー系動画時飛ばし先URI
            string syoKaiUrl = "https://normelor-service.example/form/seminar/courses/?categoryId%5B%5D=2";
            //今日の日付
            DateTime tdt = DateTime.Today;
            //今日の日付をセット(申し込み画面のフォームに日付初期表示)
            syoKaiUrl = syoKaiUrl + "&dateFrom=" + tdt.ToShortDateString();

            // The culture-dependent short date is appended unescaped. The report label is a fixed
            // string, not read from a control's Name.
            AnalyticsURL_Create ac = new AnalyticsURL_Create();

            //自動報告
            ac.URL_ProcessStart(syoKaiUrl, "panel_MovieSeminar");

        }


    }
}

/*
 * Runs the main form's data update. A click handler checks the ticked list rows, the user's
 * credentials and the installed targets, then opens a progress dialog. That dialog's background
 * worker downloads each ticked row's archive into a download folder under AppPath and extracts it
 * into a target folder. Install_Check fills the shared fields rcpath, mngpath, _RPpath and _RPVer,
 * which the worker later uses as base folders, so it must run before the dialog opens. The worker
 * reads list rows through Invoke with small accessor methods, because the ListView belongs to the
 * UI thread; after the dialog closes, the handler removes installed rows, saves the update time
 * and clears cache folders.
 */
using Microsoft.VisualBasic.FileIO;
using Microsoft.Win32;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Threading;
using System.Windows.Forms;
using Update;

namespace PelbeZo
{
    public partial class FormMain : Form
    {
        /// <summary>
        /// Resolves the install folders for the software at index and stores them in fields. Any
        /// failure surfaces as an ApplicationException carrying only the inner message, which the
        /// click handler shows before clearing the list.
        /// </summary>
        private void Install_Check(int index)
        {
            string regKeyBase = SoftContents.SOFTREGKEY(index);
            string softName = SoftContents.SOFTNAME(index);
            RegGetValue regGetValue = new RegGetValue();
            // Four groups of soft names read the path under Config.RC10SHELLREGKEY and all other
            // names under Config.RCSHELLREGKEY; both sit below the per-software key from
            // SoftContents.SOFTREGKEY.
            if (softName == "BELRETO10" || softName == "BELRETO11")
            {
                regGetValue.regkey = regKeyBase + "\\" + Config.RC10SHELLREGKEY;
            }
            else if (softName == "ARCHICAD23" || softName == "ARCHICAD23solo" || softName == "ArchiCAD 23" || softName == "ArchiCAD 23 Solo")
            {
                regGetValue.regkey = regKeyBase + "\\" + Config.RC10SHELLREGKEY;
            }
            else if (softName == "ARCHICAD24" || softName == "ARCHICAD24solo" || softName == "ArchiCAD 24" || softName == "ArchiCAD 24 Solo")
            {
                regGetValue.regkey = regKeyBase + "\\" + Config.RC10SHELLREGKEY;
            }
            else if (softName == "ARCHICAD25" || softName == "ARCHICAD25solo" || softName == "ArchiCAD 25" || softName == "ArchiCAD 25 Solo")
            {
                regGetValue.regkey = regKeyBase + "\\" + Config.RC10SHELLREGKEY;
            }
            else
            {
                regGetValue.regkey = regKeyBase + "\\" + Config.RCSHELLREGKEY;
            }
            rcpath = "";
            try
            {
                rcpath = regGetValue.GetValue(1, true);
                // A null or empty value counts as not installed, and the message asks the user to
                // recheck the software chosen in the system settings.
                if (string.IsNullOrEmpty(rcpath))
                {
                    throw new ApplicationException("[使用ソフト]の「" + Config.usesoft + "」はインストールされていません。\r\n[システム設定]にて[使用ソフト]を再確認下さい。");
                }
            }
            catch (Exception ex)
            {
                throw new ApplicationException(ex.Message);
            }
            // A manual install target replaces the registry path only after the registry check has
            // passed, so the software must still be registered even when the manual address is
            // used.
            if (Config.installtargettype == (int)INSTTAGTTYPE.MANUAL)
            {
                rcpath = Config.installtargetAddress;
            }
            regGetValue.regkey = Config.MNGREGKEY;
            mngpath = "";
            try
            {
                mngpath = regGetValue.GetValue(3, true);
            }
            catch (Exception ex2)
            {
                throw new ApplicationException(ex2.Message);
            }
            _RPpath = "";
            try
            {
                // The default value of this HKLM key gives the path of an executable; any failure,
                // including a missing key, is swallowed and leaves _RPpath empty.
                using (RegistryKey registryKey = Registry.LocalMachine.OpenSubKey(Config.RPREGKEY, writable: false))
                {
                    _RPpath = (string)registryKey.GetValue("");
                }
            }
            catch
            {
            }
            _RPVer = "";
            // With no path, _RPVer stays empty and the method ends here.
            if (string.IsNullOrEmpty(_RPpath))
            {
                return;
            }
            if (File.Exists(_RPpath))
            {
                try
                {
                    _RPVer = FileVersionInfo.GetVersionInfo(_RPpath).FileMajorPart.ToString();
                }
                catch
                {
                }
                // Only a file major version of 10 or higher is kept, and lower versions clear both
                // fields as if nothing were installed. For a kept version, every occurrence of
                // Config.RPEXENAME is removed, so _RPpath holds the folder part that the worker
                // uses as the base for groupname[5] rows.
                if (int.Parse(_RPVer) < 10)
                {
                    _RPpath = "";
                    _RPVer = "";
                }
                else
                {
                    _RPpath = _RPpath.Replace(Config.RPEXENAME, "");
                }
            }
            else
            {
                _RPpath = "";
                _RPVer = "";
            }
        }

        /// <summary>
        /// Empties the description box and the list, with BeginUpdate and EndUpdate stopping a
        /// repaint for each removed row. The click handler calls this after a failed pre-check, so
        /// stale rows cannot be updated.
        /// </summary>
        public void ListViewClear()
        {
            richTextBox_Description.Text = "";
            richTextBox_Description.Update();
            listView_Data.BeginUpdate();
            listView_Data.Items.Clear();
            listView_Data.EndUpdate();
        }

        /// <summary>
        /// Collects the configured process names that are running and throws if any are found, so
        /// no files are replaced while those programs run.
        /// </summary>
        private void Process_Check()
        {
            Config config = new Config();
            ProcessCheck processCheck = new ProcessCheck();
            string runningNames = "";
            try
            {
                for (int i = 0; i <= config.PnameCount() - 1; i++)
                {
                    processCheck.pname = Config.SOFTPNAME(i);
                    // This one name blocks the update only when its process runs and at least one
                    // ticked row belongs to groupname[7], the group installed under mngpath. Every
                    // other name blocks whenever its process runs.
                    if (Config.SOFTPNAME(i) == "NormelorFileManager")
                    {
                        for (int j = 0; j <= listView_Data.Items.Count - 1; j++)
                        {
                            if (listView_Data.Items[j].Checked && listView_Data.Items[j].SubItems[1].Text == groupname[7] && processCheck.PnameExist())
                            {
                                runningNames = Config.SOFTPNAME(i) + "," + "";
                                break;
                            }
                        }
                    }
                    else if (processCheck.PnameExist())
                    {
                        // Each running name gets a comma and a line break, so the message lists
                        // one name per line.
                        runningNames = runningNames + Config.SOFTPNAME(i) + "," + "\r\n";
                    }
                }
                if (!string.IsNullOrEmpty(runningNames))
                {
                    // The process name at index 5 is swapped for a readable display name before
                    // the message is built.
                    runningNames = runningNames.Replace(Config.SOFTPNAME(5), "物件管理システム");
                    throw new ApplicationException(runningNames + "が起動中の為、更新を実行できません。\r\n上記のアプリケーションの動作を終了後に更新を実行して下さい。");
                }
            }
            catch (Exception ex)
            {
                throw new ApplicationException(ex.Message);
            }
        }

        /// <summary>
        /// The checks run in a fixed order: confirmation, non-empty list, at least one ticked row,
        /// credentials, Before_Check, Install_Check and Process_Check. Before_Check returns the
        /// software index that both Install_Check and the analytics call use.
        /// </summary>
        private void button_DataUpdate_Click(object sender, EventArgs e)
        {
            if (MessageBox.Show("利用規約に同意の上、アップデートを実行しますか？", "アップデート", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) == DialogResult.No)
            {
                return;
            }
            if (listView_Data.Items.Count == 0)
            {
                MessageBox.Show("最新データが一覧にありません。\r\n[" + button_DataChk.Text + "]をクリックして、最新状況をご確認下さい。", "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            bool anyChecked = false;
            for (int i = 0; i <= listView_Data.Items.Count - 1; i++)
            {
                if (listView_Data.Items[i].Checked)
                {
                    anyChecked = true;
                    break;
                }
            }
            if (!anyChecked)
            {
                MessageBox.Show("チェックされているデータがありません。", "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            try
            {
                UserCredential();
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                return;
            }
            int cnt = 0;
            try
            {
                // The last three checks clear the list on failure, so the user must refresh it
                // before trying again.
                cnt = Before_Check();
            }
            catch (Exception ex2)
            {
                MessageBox.Show(ex2.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ListViewClear();
                return;
            }
            try
            {
                Install_Check(cnt);
            }
            catch (Exception ex3)
            {
                MessageBox.Show(ex3.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ListViewClear();
                return;
            }
            try
            {
                Process_Check();
            }
            catch (Exception ex4)
            {
                MessageBox.Show(ex4.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                ListViewClear();
                return;
            }
            // The ini change uses the rcpath set by Install_Check; its errors are ignored and do
            // not stop the update.
            BELRETOIni_Modification iniModification = new BELRETOIni_Modification();
            try
            {
                iniModification.Modification(rcpath);
            }
            catch
            {
            }
            // Errors from deleting and creating the download folder are ignored. The worker writes
            // downloads here and deletes the whole folder when it finishes or is cancelled.
            if (Directory.Exists(AppPath + "\\" + Config.DLDATADIR))
            {
                try
                {
                    Directory.Delete(AppPath + "\\" + Config.DLDATADIR);
                }
                catch
                {
                }
            }
            try
            {
                Directory.CreateDirectory(AppPath + "\\" + Config.DLDATADIR);
            }
            catch
            {
            }
            string apiCode = SoftContents.SOFTAPICODE(cnt);
            AnalyticsURL_Create analyticsUrlCreate = new AnalyticsURL_Create();
            // Reports the update to an analytics URL with the software's API code appended.
            webBrowser_Analytics.Navigate(analyticsUrlCreate.AutoUpReportURL_Create() + apiCode);
            // The form is greyed out and the update button hidden while the modal dialog runs
            // ProgressDialog_DoWork on a background worker. Both are restored after the dialog
            // closes, whatever its result.
            panel_Autoup.BackColor = Color.Silver;
            listView_Data.BackColor = Color.Silver;
            richTextBox_Description.BackColor = Color.Silver;
            button_DataUpdate.Visible = false;
            pd = new ProgressDialog("", ProgressDialog_DoWork, 100);
            DialogResult dialogResult = pd.ShowDialog(this);
            // Cancel and OK each show a message, while Abort closes silently.
            if (dialogResult == DialogResult.Cancel)
            {
                MessageBox.Show("キャンセルが実行されました。　　　", "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
            else if (dialogResult == DialogResult.Abort)
            {
            }
            else if (dialogResult == DialogResult.OK)
            {
                MessageBox.Show("アップデートを完了しました         ", "アップデート", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
            pd.Dispose();
            panel_Autoup.BackColor = SystemColors.Control;
            listView_Data.BackColor = SystemColors.Window;
            richTextBox_Description.BackColor = SystemColors.Control;
            button_DataUpdate.Visible = true;
            if (dialogResult == DialogResult.OK)
            {
                // Removing at j - removed keeps the index on the right row as later rows shift up.
                // With rows A (ticked), B and C (ticked): j=0 removes index 0 and sets removed to
                // 1, j=1 checks index 0 (B) and keeps it, and j=2 removes index 1 (C).
                int removed = 0;
                int count = listView_Data.Items.Count;
                for (int j = 0; j <= count - 1; j++)
                {
                    if (listView_Data.Items[j - removed].Checked)
                    {
                        listView_Data.Items.RemoveAt(j - removed);
                        removed++;
                    }
                }
                richTextBox_Description.Text = "";
                try
                {
                    // The time is saved under HKCU in the current culture's short date and time
                    // format and shown in the label. A registry failure is reported but does not
                    // undo the update.
                    using (RegistryKey registryKey = Registry.CurrentUser.CreateSubKey(Config.SYSREGKEY))
                    {
                        Config.lastupdate = DateTime.Now.ToString("g");
                        registryKey.SetValue(Config.LAST_UPDATE, Config.lastupdate.Trim());
                    }
                    Label_LastUpdate.Text = "最終アップデート：" + Config.lastupdate;
                }
                catch (Exception ex5)
                {
                    MessageBox.Show(ex5.Message, "最終更新日時の設定", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                }
            }
            // Cache folders are deleted after every dialog result, not only after success. Which
            // folders go depends on text found in Config.usesoft, and both half-width and
            // full-width spellings of the folder names are tried.
            try
            {
                string folderPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData);
                folderPath += "\\Graphisoft";
                if (Config.usesoft.Trim().Contains("BELRETO"))
                {
                    DeleteDir(folderPath + "\\BELRETO21 ｷｬｯｼｭ ﾌｫﾙﾀﾞ");
                    DeleteDir(folderPath + "\\BELRETO21 キャッシュフォルダ");
                    DeleteDir(folderPath + "\\BELRETO LT ｷｬｯｼｭ ﾌｫﾙﾀﾞ");
                    DeleteDir(folderPath + "\\BELRETO LT キャッシュフォルダ");
                    DeleteDir(folderPath + "\\BELRETO-64 キャッシュフォルダ");
                    DeleteDir(folderPath + "\\BELRETO キャッシュフォルダ");
                }
                if (Config.usesoft.Trim().Contains("expot"))
                {
                    DeleteDir(folderPath + "\\expot キャッシュフォルダ");
                }
                if (Config.usesoft.Trim().Contains("ArchiCAD") || Config.usesoft.Trim().Contains("ARCHICAD"))
                {
                    DeleteDir(folderPath + "\\ArchiCAD キャッシュフォルダ");
                }
            }
            catch (Exception ex6)
            {
                MessageBox.Show(ex6.Message, "キャッシュ削除エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand);
            }
            try
            {
                // A tool under the Add-Ons folder of rcpath is started if it exists; a failure to
                // start it is ignored.
                if (File.Exists(rcpath + "\\Add-Ons\\RghEst\\RghEstMstUpdateTool.exe"))
                {
                    Process.Start(rcpath + "\\Add-Ons\\RghEst\\RghEstMstUpdateTool.exe");
                }
            }
            catch
            {
            }
        }

        /// <summary>
        /// The worker calls these accessors through Invoke, because it runs off the UI thread that
        /// owns the ListView.
        /// </summary>
        private int item_cnt()
        {
            return listView_Data.Items.Count;
        }

        private bool item_chk(int value)
        {
            return listView_Data.Items[value].Checked;
        }

        private string itemsubtag_value(int index, int subIndex)
        {
            // The sub-item's Tag must be set, since a null Tag throws here.
            return listView_Data.Items[index].SubItems[subIndex].Tag.ToString();
        }

        private string itemsub_value(int index, int subIndex)
        {
            return listView_Data.Items[index].SubItems[subIndex].Text;
        }

        private string item_value(int index)
        {
            return listView_Data.Items[index].Text;
        }

        /// <summary>
        /// The cancel button is enabled during download and disabled before install begins, so
        /// extraction cannot be stopped halfway.
        /// </summary>
        private void EnableCancelButton()
        {
            pd.cancelAsyncButton.Enabled = true;
        }

        private void DisableCancelButton()
        {
            pd.cancelAsyncButton.Enabled = false;
        }

        /// <summary>
        /// Runs on the BackgroundWorker thread in two phases: it downloads every ticked row, then
        /// installs each downloaded archive. An exception in the download phase leaves this method,
        /// while an install error is shown for that file and the loop goes on.
        /// </summary>
        private void ProgressDialog_DoWork(object sender, DoWorkEventArgs e)
        {
            BackgroundWorker backgroundWorker = (BackgroundWorker)sender;
            Invoke(new CallDelegate(EnableCancelButton));
            // Each array starts with one empty slot and is resized to downloadCount before a row
            // is stored, so after n downloads it holds n entries. The first resize to 1 keeps the
            // length and overwrites the empty slot.
            string[] fileNames = null;
            Array.Resize(ref fileNames, 1);
            fileNames[0] = "";
            string[] uris = null;
            Array.Resize(ref uris, 1);
            uris[0] = "";
            string downloadPath = "";
            string[] installDirs = null;
            Array.Resize(ref installDirs, 1);
            installDirs[0] = "";
            string[] groups = null;
            Array.Resize(ref groups, 1);
            groups[0] = "";
            string[] backupFiles = null;
            Array.Resize(ref backupFiles, 1);
            backupFiles[0] = "";
            long dataSize = 0L;
            Stream stream = null;
            FileStream fileStream = null;
            // The proxy settings and user id come from Config, and the stored password is
            // decrypted before use.
            HTTP_Access httpAccess = new HTTP_Access(Config.connecttype, Config.preq, false);
            httpAccess.Paddress = Config.padress;
            httpAccess.Pport = Config.pport;
            httpAccess.Pusername = Config.pusername;
            httpAccess.Ppassword = Config.ppassword;
            httpAccess.Cusername = Config.userid;
            CodeSettings codeSettings = new CodeSettings();
            httpAccess.Cpassword = codeSettings.DecryptString(Config.userpw.Trim());
            int downloadCount = 1;
            int itemCount = listView_Data.Items.Count;
            for (int i = 0; i <= itemCount - 1; i++)
            {
                L_Itemschk checkedGetter = item_chk;
                // Unticked rows take no slot, so downloadCount - 1 always points at the next
                // downloaded file, not at the row index i.
                if (!Convert.ToBoolean(listView_Data.Invoke(checkedGetter, i)))
                {
                    continue;
                }
                L_ItemSubValue subTagGetter = itemsubtag_value;
                // The row columns map as follows: the Tags of sub-items 0, 4, 2 and 1 hold the
                // URL, file name, install subfolder and backup file. The Text of sub-item 1 is the
                // group, and the Text of sub-item 2 is the displayed size.
                Array.Resize(ref uris, downloadCount);
                uris[downloadCount - 1] = listView_Data.Invoke(subTagGetter, i, 0).ToString();
                Array.Resize(ref fileNames, downloadCount);
                fileNames[downloadCount - 1] = listView_Data.Invoke(subTagGetter, i, 4).ToString();
                downloadPath = AppPath + "\\" + Config.DLDATADIR + "\\" + fileNames[downloadCount - 1];
                // A file name that resolves outside the download folder, such as one starting with
                // "..\", stops the whole worker with an exception before that file is fetched.
                if (!IsPathInside(AppPath + "\\" + Config.DLDATADIR, downloadPath))
                {
                    throw new ApplicationException(fileNames[downloadCount - 1] + "\r\nファイル名が不正です。");
                }
                Array.Resize(ref installDirs, downloadCount);
                installDirs[downloadCount - 1] = listView_Data.Invoke(subTagGetter, i, 2).ToString();
                Array.Resize(ref backupFiles, downloadCount);
                backupFiles[downloadCount - 1] = listView_Data.Invoke(subTagGetter, i, 1).ToString();
                L_ItemSubValue subTextGetter = itemsub_value;
                Array.Resize(ref groups, downloadCount);
                groups[downloadCount - 1] = listView_Data.Invoke(subTextGetter, i, 1).ToString();
                L_ItemValue textGetter = item_value;
                string itemName = listView_Data.Invoke(textGetter, i).ToString();
                long received = 0;
                int percent = 0;
                try
                {
                    httpAccess.uri = uris[downloadCount - 1];
                    httpAccess.downfile = downloadPath;
                    stream = httpAccess.GetResponseStream();
                    fileStream = httpAccess.FileStream();
                    dataSize = httpAccess.GetDataSize();
                    pd.PF_NAME = itemName;
                    pd.DATA_SIZE = "ダウンロード容量：" + listView_Data.Invoke(subTextGetter, i, 2).ToString();
                    byte[] buffer = new byte[1024];
                    while (true)
                    {
                        int read = stream.Read(buffer, 0, buffer.Length);
                        if (read == 0)
                        {
                            break;
                        }
                        fileStream.Write(buffer, 0, read);
                        received += read;
                        // Progress is the share of bytes received against the size that
                        // HTTP_Access reports; 512000 of 1024000 bytes reports 50.
                        percent = (int)((double)received / (double)dataSize * 100.0);
                        backgroundWorker.ReportProgress(percent, percent.ToString() + "% 終了しました");
                        // Cancellation is checked after each block of up to 1024 bytes. The
                        // streams are closed and the download folder deleted, so nothing from this
                        // run is installed.
                        if (backgroundWorker.CancellationPending)
                        {
                            e.Cancel = true;
                            if (fileStream != null)
                            {
                                fileStream.Close();
                            }
                            if (stream != null)
                            {
                                stream.Close();
                            }
                            DeleteDir(AppPath + "\\" + Config.DLDATADIR);
                            return;
                        }
                    }
                    Thread.Sleep(50);
                    backgroundWorker.ReportProgress(100, "100% 終了しました");
                    // downloadCount rises only after a row finishes, so after the loop it is one
                    // more than the number of downloaded files.
                    downloadCount++;
                }
                finally
                {
                    if (fileStream != null)
                    {
                        fileStream.Close();
                    }
                    if (stream != null)
                    {
                        stream.Close();
                    }
                }
            }
            Console.WriteLine(fileNames.Length);
            // From here on the install cannot be cancelled.
            Invoke(new CallDelegate(DisableCancelButton));
            pd.PF_NAME = "インストール中 . . . . .";
            pd.DATA_SIZE = "";
            for (int j = 0; j <= fileNames.Length - 1; j++)
            {
                string installDir = "";
                string installBase = "";
                // The manual target overrides rcpath again for each file.
                if (Config.installtargettype == (int)INSTTAGTTYPE.MANUAL)
                {
                    rcpath = Config.installtargetAddress;
                }
                // The group text picks the base folder: groupname[3] and unmatched groups use
                // rcpath, groupname[7] uses mngpath and groupname[5] uses _RPpath. installDirs[j]
                // is appended with no separator added.
                if (groups[j] == groupname[3])
                {
                    installBase = rcpath;
                    installDir = rcpath + installDirs[j];
                    // When backup is on, the groupname[3] backup file is copied beside itself
                    // under a name made of the current yyyyMMddHHmmss stamp plus "_PLN.bak". Copy
                    // errors are ignored.
                    if (Config.plnbackup && File.Exists(rcpath + backupFiles[j]))
                    {
                        try
                        {
                            string directoryName = Path.GetDirectoryName(rcpath + "\\" + backupFiles[j]);
                            File.Copy(rcpath + "\\" + backupFiles[j], directoryName + "\\" + DateTime.Now.ToString("yyyyMMddHHmmss") + "_PLN.bak", overwrite: true);
                        }
                        catch
                        {
                        }
                    }
                }
                else if (groups[j] == groupname[7])
                {
                    installBase = mngpath;
                    installDir = mngpath + installDirs[j];
                }
                else if (groups[j] == groupname[5])
                {
                    installBase = _RPpath;
                    installDir = _RPpath + installDirs[j];
                }
                else
                {
                    installBase = rcpath;
                    installDir = rcpath + installDirs[j];
                }
                // A target outside its base is reported and that file is skipped, while the other
                // files still install.
                if (!IsPathInside(installBase, installDir))
                {
                    MessageBox.Show(fileNames[j] + "\r\n" + installDir + "\r\nインストール先が不正です。", "インストールエラー", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                    continue;
                }
                if (!Directory.Exists(installDir))
                {
                    Directory.CreateDirectory(installDir);
                }
                try
                {
                    string zipPath = AppPath + "\\" + Config.DLDATADIR + "\\" + fileNames[j];
                    // groupname[2] archives are first extracted into the download folder. The
                    // top-level folders and files inside the folder named after the archive, minus
                    // its extension, are then moved into installDir, overwriting and merging
                    // existing content. Archives of other groups extract straight into installDir.
                    if (groups[j] == groupname[2])
                    {
                        Zip.ZipExtractArchive(zipPath, AppPath + "\\" + Config.DLDATADIR);
                        string extractedDir = AppPath + "\\" + Config.DLDATADIR + "\\" + Path.GetFileNameWithoutExtension(AppPath + "\\" + Config.DLDATADIR + "\\" + fileNames[j]);
                        string[] directories = Directory.GetDirectories(extractedDir, "*", System.IO.SearchOption.TopDirectoryOnly);
                        for (int k = 0; k < directories.Length; k++)
                        {
                            try
                            {
                                if (directories[k].EndsWith("\\ﾃｸｽﾁｬｰ"))
                                {
                                    FileSystem.MoveDirectory(directories[k], installDir + "\\ﾃｸｽﾁｬｰ", overwrite: true);
                                    continue;
                                }
                                // Each folder keeps its own name under installDir; a failure for
                                // one entry is shown and the remaining entries continue.
                                int separatorIndex = directories[k].LastIndexOf(Path.DirectorySeparatorChar);
                                if (separatorIndex != -1)
                                {
                                    FileSystem.MoveDirectory(directories[k], installDir + directories[k].Substring(separatorIndex), overwrite: true);
                                }
                                else
                                {
                                    FileSystem.MoveDirectory(directories[k], installDir, overwrite: true);
                                }
                            }
                            catch (Exception ex)
                            {
                                MessageBox.Show(fileNames[j] + "\r\n" + directories[k] + "\r\n" + installDir + "\r\n" + ex.Message, "インストールMoveエラー", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                            }
                        }
                        string[] files = Directory.GetFiles(extractedDir, "*", System.IO.SearchOption.TopDirectoryOnly);
                        for (int l = 0; l < files.Length; l++)
                        {
                            try
                            {
                                FileSystem.MoveFile(files[l], installDir + "\\" + Path.GetFileName(files[l]), overwrite: true);
                            }
                            catch (Exception ex2)
                            {
                                MessageBox.Show(fileNames[j] + "\r\n" + files[l] + "\r\n" + installDir + "\r\n" + ex2.Message, "インストールMoveエラー", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                            }
                        }
                    }
                    else
                    {
                        Zip.ZipExtractArchive(zipPath, installDir);
                    }
                    // Install progress is the share of files done. With three downloads,
                    // downloadCount is 4, so j = 0, 1 and 2 report 33, 66 and 100.
                    int installPercent = (int)((double)(j + 1) / (double)(downloadCount - 1) * 100.0);
                    if (j == downloadCount)
                    {
                        Thread.Sleep(1);
                    }
                    backgroundWorker.ReportProgress(installPercent, installPercent.ToString() + "% 終了しました");
                }
                catch (Exception ex3)
                {
                    MessageBox.Show(fileNames[j] + "\r\n" + installDir + "\r\n" + ex3.Message, "インストールエラー", MessageBoxButtons.OK, MessageBoxIcon.Hand);
                }
            }
            // The download folder is removed after install, even if some files failed.
            Thread.Sleep(50);
            backgroundWorker.ReportProgress(100, "100% 終了しました");
            DeleteDir(AppPath + "\\" + Config.DLDATADIR);
        }

        /// <summary>
        /// Checks that path is baseDir or lies below it by making both full, giving each one
        /// trailing separator and comparing the prefix without regard to case. For base C:\A\DL,
        /// C:\A\DL\x.zip passes but C:\A\DLX\y fails, because the added separator stops a sibling
        /// folder that shares the prefix from matching. A null or empty baseDir returns true
        /// without looking at path.
        /// </summary>
        private static bool IsPathInside(string baseDir, string path)
        {
            if (string.IsNullOrEmpty(baseDir))
            {
                return true;
            }
            string fullBase = Path.GetFullPath(baseDir).TrimEnd('\\') + Path.DirectorySeparatorChar;
            string fullPath = Path.GetFullPath(path).TrimEnd('\\') + Path.DirectorySeparatorChar;
            return fullPath.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>
        /// Deletes a folder tree permanently, bypassing the recycle bin and showing only error
        /// dialogs; a folder that does not exist is skipped.
        /// </summary>
        private void DeleteDir(string path)
        {
            if (Directory.Exists(path))
            {
                FileSystem.DeleteDirectory(path, UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently, UICancelOption.DoNothing);
            }
        }
    }
}

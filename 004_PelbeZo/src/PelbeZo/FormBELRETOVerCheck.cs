/*
 * Checks on load whether the installed program is older than a date published online and, if so,
 * offers a downloadable update with progress and cancel. Load finds the install folder from the
 * registry or from the config, downloads a small text file holding a date, reads it as Shift_JIS,
 * deletes it, and compares that date with the program executable's last-write time. When GmChk is
 * true, the check is skipped and the download group is shown at once. The download button asks for
 * a save path in downloadfilepath and then starts the BackgroundWorker. The worker streams the
 * file in 1024-byte chunks and reports progress, and the completion handler deals with cancel,
 * error or success.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.IO;
using Microsoft.Win32;
using System.Reflection;
using System.Security.Cryptography;
using System.Net.NetworkInformation;

namespace PelbeZo
{
    public class FormBELRETOVerCheck : Form
    {
        /// <summary>
        /// Set on the UI thread before RunWorkerAsync, then read by DoWork and RunWorkerCompleted.
        /// It stays empty until the user confirms a save path.
        /// </summary>
        private string downloadfilepath;

        /// <summary>
        /// Load reads this flag, so it must be set before the form is shown. True skips the version
        /// check and offers the download directly.
        /// </summary>
        private bool _GmChk;

        /// <summary> 
        /// 必要なデザイナ変数です。
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        internal System.Windows.Forms.Button button1;
        internal System.ComponentModel.BackgroundWorker BackgroundWorker;
        internal System.Windows.Forms.Label Label;
        private System.Windows.Forms.Button button_close;
        internal System.Windows.Forms.GroupBox GroupBox_DL;
        internal System.Windows.Forms.Label Label_size;
        internal System.Windows.Forms.Label Label_p;
        internal System.Windows.Forms.Button Button_DLcancel;
        internal System.Windows.Forms.ProgressBar ProgressBar_DL;
        internal System.Windows.Forms.Button Button_Download;
        /// <summary>
        /// Hidden browser that Button_Download_Click navigates to the URL built by
        /// AnalyticsURL_Create. It is never shown to the user.
        /// </summary>
        private System.Windows.Forms.WebBrowser webBrowser_Analytics;
        private System.Windows.Forms.Label label1;
        internal System.Windows.Forms.Label labelP2;

        public bool GmChk
        {
            get { return _GmChk; }
            set { _GmChk = value; }
        }

        public FormBELRETOVerCheck()
        {
            InitializeComponent();
        }


        /// <summary>
        /// Same effect as button_close. Both close buttons are disabled while a download runs.
        /// </summary>
        private void button1_Click(object sender, EventArgs e)
        {
            this.Close();
        }
        
        //閉じる
        private void button_close_Click(System.Object sender, System.EventArgs e)
		{
            this.Close();
		}
        /// <summary>
        /// Every early return leaves GroupBox_DL hidden, with the reason in Label. Only the
        /// out-of-date outcomes make the group visible.
        /// </summary>
        private void FormBELRETOVerCheck_Load(object sender, EventArgs e)
        {
            this.GroupBox_DL.Visible = false;
            this.Label_p.Text = "";
            this.Label_size.Text = "";

            if (_GmChk == false)
            {
                // An empty setting stops here, before any registry or network access.
                if(Config.usesoft == "")
                {
                    this.Label.Text = "使用ソフトが未設定です。\r\nシステム設定[自動更新の設定]にて使用ソフトを設定して下さい。";
                    return;
                }

                SoftContents target = new SoftContents();
                int num = -1;
                try
                {
                    // Check returns an index. A negative value means not installed, and a valid
                    // index is then passed to SOFTREGKEY and SOFTNAME.
                    num = target.Check(Config.usesoft);
                    if (num < 0)
                    {
                        this.Label.Text = "使用ソフトの" + Config.usesoft + "はインストールされていません。\r\n" +
                                          "環境設定にて使用ソフトを再確認下さい。";
                        return;
                    }
                }
                catch(Exception ex)
                {
                    this.Label.Text = ex.Message;
                    return;
                }

                string str = SoftContents.SOFTREGKEY(num);
                string softname = PelbeZo.SoftContents.SOFTNAME(num);
                string installPath = "";
                string exePath = "";
                RegGetValue regGetValue = new RegGetValue();
                // The shell subkey appended to the program's registry key depends on the resolved
                // software name.
                if (softname == "BELRETO10")
                {
                    regGetValue.regkey = str + "\\" + Config.RC10SHELLREGKEY;
                }
                else
                {
                    regGetValue.regkey = str + "\\" + Config.RCSHELLREGKEY;
                }

                // A manual install target uses the configured folder as-is. Otherwise the folder
                // is read from the registry key built above.
                if (Config.installtargettype == (int)INSTTAGTTYPE.MANUAL)
                {
                    installPath = Config.installtargetAddress;
                }
                else
                {
                    try
                    {
                        installPath = regGetValue.GetValue(1, true);
                    }
                    catch(Exception ex)
                    {
                        this.Label.Text = ex.Message;
                        return;
                    }
                }
                // An empty path from either source gets the same not-installed message as a
                // negative Check result.
                if (installPath == "")
                {
                    this.Label.Text = "使用ソフトの" + Config.usesoft + "はインストールされていません。\r\n" +
                                      "環境設定にて使用ソフトを再確認下さい。";
                    return;
                }

                exePath = installPath + "\\BELRETO.exe";
                // A missing executable is treated as out of date rather than as an error, so the
                // download is offered.
                if (!File.Exists(exePath))
                {
                    this.Label.Text = "このコンピュータにインストールされているRIKCADは最新ではありません。";
                    this.GroupBox_DL.Visible = true;
                    return;
                }

                string downloadfilename = Config.RCNEWVERCHKTXT_NAME;
                // The date file is written next to the running assembly and removed again once it
                // has been read.
                string downloadfile = Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + "\\" + downloadfilename;

                HTTP_Access httpAccess = new HTTP_Access();
                httpAccess.uri = Config.RCNEWVERCHKTXT_URL;
                httpAccess.downfile = downloadfile;
                httpAccess.Paddress = Config.padress;
                httpAccess.Pport = Config.pport;
                httpAccess.Pusername = Config.pusername;
                httpAccess.Ppassword = Config.ppassword;
                httpAccess.Cusername = Config.BASIC_USERNAME;
                httpAccess.Cpassword = Config.BASIC_PW;

                try
                {
                    httpAccess.File_HttpDownLoad(Config.connecttype,Config.preq,true);

                }
                catch(Exception ex)
                {
                    this.Label.Text = ex.Message;

                    return;
                }

                string s = "";
                try
                {
                    System.Text.Encoding enc = System.Text.Encoding.GetEncoding("shift_jis");
                    s = System.IO.File.ReadAllText(
                        downloadfile, enc);
                }
                catch(Exception ex)
                {
                    this.Label.Text = ex.Message;

                    return;
                }

                // Clears the read-only attribute so File.Delete does not fail on it.
                FileInfo fi_dl = new FileInfo(downloadfile);
                if ((fi_dl.Attributes & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)
                {
                    fi_dl.Attributes = FileAttributes.Normal;
                }
                try
                {
                    // A delete failure ends the check, even though the date has already been read.
                    File.Delete(downloadfile);
                }
                catch(Exception ex)
                {
                    this.Label.Text = ex.Message;

                    return;
                }

                FileInfo fi = new FileInfo(exePath);
                DateTime publishedDate;
                // Text that does not parse as a date counts as up to date. For example, if it
                // parses to a date later than the executable's LastWriteTime, the download group
                // is shown; an equal or later file time counts as current.
                if (DateTime.TryParse(s, out publishedDate) == false)
                {
                    this.Label.Text = "このコンピュータにインストールされているRIKCADは最新です。";
                }
                else
                {
                    if (fi.LastWriteTime < publishedDate)
                    {
                        this.GroupBox_DL.Visible = true;
                    }
                    else
                    {
                        this.Label.Text = "このコンピュータにインストールされているRIKCADは最新です。";
                    }
                }

            }
            else
            {
                // GmChk is true here, so the download is offered without checking anything.
                this.Label.Text = "このコンピュータにインストールされているRIKCADは最新ではありません。";
                this.GroupBox_DL.Visible = true;
            }

            this.StartPosition = FormStartPosition.CenterParent;

        }

        private void Button_Download_Click(object sender, EventArgs e)
        {
            // Ignores clicks while a download is still running, because RunWorkerAsync would throw
            // on a busy worker.
            if (this.BackgroundWorker.IsBusy) return;

            AnalyticsURL_Create URL_Create = new AnalyticsURL_Create();
            // The navigation happens before the save dialog, so it also occurs when the user then
            // cancels.
            this.webBrowser_Analytics.Navigate(URL_Create.SystemplanReportURLRC10_Create());

            downloadfilepath = "";
            System.Windows.Forms.SaveFileDialog saveFileDialog =
                new System.Windows.Forms.SaveFileDialog();

            saveFileDialog.Filter =
                "EXEファイル(*.exe)|*.exe|すべてのファイル(*.*)|*.*";

            saveFileDialog.FileName = "BELRETO10JPN-Update.exe";

            saveFileDialog.CheckFileExists = false;
            saveFileDialog.CreatePrompt = false;
            saveFileDialog.OverwritePrompt = true;

            // On cancel, downloadfilepath stays empty and no buttons change state.
            if (saveFileDialog.ShowDialog() == DialogResult.Cancel)
            {
                return;
            }
            downloadfilepath = saveFileDialog.FileName;
            saveFileDialog.Dispose();

            // These stay disabled until RunWorkerCompleted or Button_DLcancel_Click re-enables the
            // close buttons.
            this.button_close.Enabled = false;
            this.button1.Enabled = false;
            this.Button_Download.Enabled = false;
            this.Button_DLcancel.Enabled = true;

            ProgressBar_DL.Minimum = 0;
            ProgressBar_DL.Maximum = 100;
            ProgressBar_DL.Value = 0;
            this.Label_p.Text = "ダウンロード中";

            // ReportProgress throws unless this is true, so it must be set before the worker
            // starts.
            BackgroundWorker.WorkerReportsProgress = true;
            BackgroundWorker.RunWorkerAsync();

            return;
        }

        /// <summary>
        /// Runs on a worker thread, so it uses only Config and downloadfilepath, never the
        /// controls. Progress goes out through ReportProgress instead.
        /// </summary>
        private void BackgroundWorker_DoWork(object sender, DoWorkEventArgs e)
        {
            try
            {
                HTTP_Access httpAccess = new HTTP_Access(Config.connecttype, Config.preq,false);
                httpAccess.uri = Config.RCNEWVERZIP_URL;
                httpAccess.downfile = downloadfilepath;
                httpAccess.Paddress = Config.padress;
                httpAccess.Pport = Config.pport;
                httpAccess.Pusername = Config.pusername;
                httpAccess.Ppassword = Config.ppassword;
                httpAccess.Cusername = Config.BASIC_USERNAME;
                httpAccess.Cpassword = Config.BASIC_PW;

                long d_sum = 0;
                int progressrate = 0;
                // Both streams are disposed by the using blocks on every exit, including cancel
                // and exceptions.
                using (Stream resStream = httpAccess.GetResponseStream())
                {
                    using (FileStream wfs = httpAccess.FileStream())
                    {
                        long contentLength = httpAccess.GetDataSize();

                        byte[] buff = new byte[1024];          //バッファー
                        while (true)
                        {
                            // A Read result of 0 marks the end of the response body.
                            int size = resStream.Read(buff, 0, buff.Length);
                            if (size == 0)
                                break;
                            wfs.Write(buff, 0, size);           //writes a sequence of bytes to the current stream
                            d_sum += size;

                            // Percentage of bytes received so far. For example, 512000 of 1024000
                            // bytes gives (int)(0.5 * 100) = 50.
                            progressrate = (int)(1.0 * d_sum / contentLength * 100);
                            // UserState carries the total size in KB with thousands separators.
                            // For example, 1024000 / 1024 = 1000 gives "1,000KB".
                            BackgroundWorker.ReportProgress(progressrate, (contentLength / 1024).ToString("#,0") + "KB");
                            // Cancellation is checked once per chunk, so at most one more
                            // 1024-byte chunk is written after CancelAsync. Setting e.Cancel makes
                            // RunWorkerCompleted see Cancelled.
                            if (BackgroundWorker.CancellationPending == true)
                            {
                                e.Cancel = true;

                                return;
                            }

                        }
                    }
                }
            }
            catch
            {
                // Passed on, so that RunWorkerCompleted reports it instead of a finished download.
                throw;
            }
        }

        /// <summary>
        /// Raised on the UI thread, so it can update the controls directly.
        /// </summary>
        private void BackgroundWorker_ProgressChanged(object sender, ProgressChangedEventArgs e)
        {
            ProgressBar_DL.Value = e.ProgressPercentage;
            this.Label_p.Text = ProgressBar_DL.Value + "%";
            this.Label_size.Text = "サイズ：" + e.UserState;
        }

        /// <summary>
        /// Exactly one branch runs, checked in this order: cancelled, then error, then success. The
        /// shared button reset after the branches runs in every case.
        /// </summary>
        private void BackgroundWorker_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (e.Cancelled == true)
            {
                ProgressBar_DL.Value = 0;
                this.Label_p.Text = "キャンセルしました。";
                // Removes the partly written file after a cancel. Delete failures are ignored so
                // the completion handling can still finish.
                if (File.Exists(downloadfilepath))
                {
                    try
                    {
                        File.Delete(downloadfilepath);
                    }
                    catch
                    {

                    }
                }
            }
            else if (e.Error != null)
            {
                // After an error, the partial file at downloadfilepath is left on disk.
                MessageBox.Show(
                            e.Error.Message,
                            "データダウンロード", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            else
            {
                // On success, the download controls are hidden and the follow-up instruction in
                // labelP2 is shown. Each Update call repaints its control immediately.
                this.Refresh();
                ProgressBar_DL.Value = 100;
                this.Label_p.Text = "ファイルのダウンロード完了しました。";
                this.labelP2.Visible = true;
                this.labelP2.Update();
                this.Button_Download.Visible = false;
                this.label1.Visible = false;
                this.Label_size.Visible = false;
                this.Button_DLcancel.Visible = false;
                this.Button_Download.Update();
                this.label1.Update();
                this.Label_size.Update();
                this.Button_DLcancel.Update();
            }

            this.button_close.Enabled = true;
            this.button1.Enabled = true;
            // Button_Download stays disabled in every outcome, so only one download can be made
            // per opening of the form.
            this.Button_Download.Enabled = false;
            this.Button_DLcancel.Enabled = false;

            return;
        }

        /// <summary>
        /// Only requests cancellation. The worker stops at its next chunk check, and
        /// RunWorkerCompleted then deletes the partial file.
        /// </summary>
        private void Button_DLcancel_Click(object sender, EventArgs e)
        {
            this.button_close.Enabled = true;
            this.button1.Enabled = true;
            this.Button_Download.Enabled = false;
            this.Button_DLcancel.Enabled = false;
            this.ProgressBar_DL.Value = 0;
            BackgroundWorker.CancelAsync();

            return;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Designer-generated layout. It also wires the Load, Click and BackgroundWorker handlers,
        /// and sets WorkerSupportsCancellation, which CancelAsync needs.
        /// </summary>
        private void InitializeComponent()
        {
            this.button1 = new System.Windows.Forms.Button();
            this.BackgroundWorker = new System.ComponentModel.BackgroundWorker();
            this.Label = new System.Windows.Forms.Label();
            this.button_close = new System.Windows.Forms.Button();
            this.GroupBox_DL = new System.Windows.Forms.GroupBox();
            this.label1 = new System.Windows.Forms.Label();
            this.webBrowser_Analytics = new System.Windows.Forms.WebBrowser();
            this.Label_size = new System.Windows.Forms.Label();
            this.Label_p = new System.Windows.Forms.Label();
            this.Button_DLcancel = new System.Windows.Forms.Button();
            this.ProgressBar_DL = new System.Windows.Forms.ProgressBar();
            this.Button_Download = new System.Windows.Forms.Button();
            this.labelP2 = new System.Windows.Forms.Label();
            this.GroupBox_DL.SuspendLayout();
            this.SuspendLayout();
            // 
            // button1
            // 
            this.button1.BackColor = System.Drawing.Color.FromArgb(192, 0, 0);
            this.button1.FlatAppearance.BorderSize = 0;
            this.button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button1.Font = new System.Drawing.Font("Marlett", 10.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
            this.button1.ForeColor = System.Drawing.Color.White;
            this.button1.Location = new System.Drawing.Point(589, -1);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(48, 30);
            this.button1.TabIndex = 281;
            this.button1.TabStop = false;
            this.button1.Text = "r";
            this.button1.UseVisualStyleBackColor = false;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // BackgroundWorker
            // 
            this.BackgroundWorker.WorkerSupportsCancellation = true;
            this.BackgroundWorker.DoWork += new System.ComponentModel.DoWorkEventHandler(this.BackgroundWorker_DoWork);
            this.BackgroundWorker.ProgressChanged += new System.ComponentModel.ProgressChangedEventHandler(this.BackgroundWorker_ProgressChanged);
            this.BackgroundWorker.RunWorkerCompleted += new System.ComponentModel.RunWorkerCompletedEventHandler(this.BackgroundWorker_RunWorkerCompleted);
            // 
            // Label
            // 
            this.Label.AutoSize = true;
            this.Label.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Label.Location = new System.Drawing.Point(12, 57);
            this.Label.Name = "Label";
            this.Label.Size = new System.Drawing.Size(497, 42);
            this.Label.TabIndex = 282;
            this.Label.Text = "このコンピュータにインストールされているRIKCADは最新ではありません。\r\n最新環境をダウンロードできます。";
            this.Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // button_close
            // 
            this.button_close.BackColor = System.Drawing.Color.FromArgb(243, 144, 0);
            this.button_close.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_close.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_close.ForeColor = System.Drawing.Color.White;
            this.button_close.Location = new System.Drawing.Point(438, 310);
            this.button_close.Name = "button_close";
            this.button_close.Size = new System.Drawing.Size(182, 35);
            this.button_close.TabIndex = 283;
            this.button_close.Text = "閉じる";
            this.button_close.UseVisualStyleBackColor = false;
            this.button_close.Click += new System.EventHandler(this.button_close_Click);
            // 
            // GroupBox_DL
            // 
            this.GroupBox_DL.BackColor = System.Drawing.Color.WhiteSmoke;
            this.GroupBox_DL.Controls.Add(this.labelP2);
            this.GroupBox_DL.Controls.Add(this.label1);
            this.GroupBox_DL.Controls.Add(this.webBrowser_Analytics);
            this.GroupBox_DL.Controls.Add(this.Label_size);
            this.GroupBox_DL.Controls.Add(this.Label_p);
            this.GroupBox_DL.Controls.Add(this.Button_DLcancel);
            this.GroupBox_DL.Controls.Add(this.ProgressBar_DL);
            this.GroupBox_DL.Controls.Add(this.Button_Download);
            this.GroupBox_DL.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.GroupBox_DL.Location = new System.Drawing.Point(9, 113);
            this.GroupBox_DL.Name = "GroupBox_DL";
            this.GroupBox_DL.Size = new System.Drawing.Size(620, 183);
            this.GroupBox_DL.TabIndex = 284;
            this.GroupBox_DL.TabStop = false;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(62, 68);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(511, 21);
            this.label1.TabIndex = 286;
            this.label1.Text = "最新のRIKCAD環境のダウンロードにはお時間がかかりますのでご注意ください";
            // 
            // webBrowser_Analytics
            // 
            this.webBrowser_Analytics.Location = new System.Drawing.Point(6, 25);
            this.webBrowser_Analytics.MinimumSize = new System.Drawing.Size(20, 20);
            this.webBrowser_Analytics.Name = "webBrowser_Analytics";
            this.webBrowser_Analytics.ScrollBarsEnabled = false;
            this.webBrowser_Analytics.Size = new System.Drawing.Size(53, 31);
            this.webBrowser_Analytics.TabIndex = 285;
            this.webBrowser_Analytics.Visible = false;
            // 
            // Label_size
            // 
            this.Label_size.AutoSize = true;
            this.Label_size.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Label_size.Location = new System.Drawing.Point(177, 126);
            this.Label_size.Name = "Label_size";
            this.Label_size.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.Label_size.Size = new System.Drawing.Size(66, 18);
            this.Label_size.TabIndex = 19;
            this.Label_size.Text = "999999KB";
            // 
            // Label_p
            // 
            this.Label_p.AutoSize = true;
            this.Label_p.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Label_p.Location = new System.Drawing.Point(21, 126);
            this.Label_p.Name = "Label_p";
            this.Label_p.Size = new System.Drawing.Size(34, 18);
            this.Label_p.TabIndex = 18;
            this.Label_p.Text = "10%";
            // 
            // Button_DLcancel
            // 
            this.Button_DLcancel.Enabled = false;
            this.Button_DLcancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.Button_DLcancel.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Button_DLcancel.Location = new System.Drawing.Point(429, 138);
            this.Button_DLcancel.Margin = new System.Windows.Forms.Padding(4);
            this.Button_DLcancel.Name = "Button_DLcancel";
            this.Button_DLcancel.Size = new System.Drawing.Size(182, 29);
            this.Button_DLcancel.TabIndex = 17;
            this.Button_DLcancel.Text = "キャンセル";
            this.Button_DLcancel.UseVisualStyleBackColor = true;
            this.Button_DLcancel.Click += new System.EventHandler(this.Button_DLcancel_Click);
            // 
            // ProgressBar_DL
            // 
            this.ProgressBar_DL.Location = new System.Drawing.Point(25, 92);
            this.ProgressBar_DL.Name = "ProgressBar_DL";
            this.ProgressBar_DL.Size = new System.Drawing.Size(586, 31);
            this.ProgressBar_DL.TabIndex = 16;
            // 
            // Button_Download
            // 
            this.Button_Download.BackColor = System.Drawing.Color.FromArgb(33, 117, 155);
            this.Button_Download.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.Button_Download.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Button_Download.ForeColor = System.Drawing.Color.White;
            this.Button_Download.Location = new System.Drawing.Point(161, 28);
            this.Button_Download.Margin = new System.Windows.Forms.Padding(4);
            this.Button_Download.Name = "Button_Download";
            this.Button_Download.Size = new System.Drawing.Size(298, 35);
            this.Button_Download.TabIndex = 15;
            this.Button_Download.Text = "最新環境をダウンロード";
            this.Button_Download.UseVisualStyleBackColor = false;
            this.Button_Download.Click += new System.EventHandler(this.Button_Download_Click);
            // 
            // labelP2
            // 
            this.labelP2.AutoSize = true;
            this.labelP2.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.labelP2.Location = new System.Drawing.Point(21, 150);
            this.labelP2.Name = "labelP2";
            this.labelP2.Size = new System.Drawing.Size(594, 18);
            this.labelP2.TabIndex = 287;
            this.labelP2.Text = "続いて、保存した先にあるファイルを実行(クリック)してください。最新版更新のインストールが行えます。";
            this.labelP2.Visible = false;
            // 
            // FormBELRETOVerCheck
            // 
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(638, 358);
            this.ControlBox = false;
            this.Controls.Add(this.button_close);
            this.Controls.Add(this.GroupBox_DL);
            this.Controls.Add(this.Label);
            this.Controls.Add(this.button1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "FormBELRETOVerCheck";
            this.ShowIcon = false;
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Load += new System.EventHandler(this.FormBELRETOVerCheck_Load);
            this.GroupBox_DL.ResumeLayout(false);
            this.GroupBox_DL.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();
        }

    }

}

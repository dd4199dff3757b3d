/*
 * Shows a fixed-size, centred dialog with one label and two buttons. The constructor builds and
 * wires the controls through InitializeComponent, and the cancel button closes the form. The run
 * button updates the program to the newest version; the start shows this form when ver.txt is
 * newer than the program.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Update;

namespace PelbeZo
{
    public class FormConfirm : Form
    {
        private IContainer components;

        internal Label Label1;

        internal Button ButtonCancel;

        internal Button ButtonSysUpdate;
        public FormConfirm()
        {
            InitializeComponent();
        }

        private void ButtonCancel_Click(object sender, EventArgs e)
        {
      		  // Closing is the only action here. A caller that opened the form with ShowDialog
      		  // gets control back at this point.
      		  Close();
        }
        /// <summary>
        /// Downloads the new version into DL, extracts it into tmp and starts Update.exe, which
        /// copies it over the program folder; the start then ends instead of opening FormMain.
        /// </summary>
        private void ButtonSysUpdate_Click(object sender, EventArgs e)
        {
            string dldir = FormMain.AppPath + "\\" + Config.DLDIR, tmpdir = FormMain.AppPath + "\\" + Config.TMPDIR;
            try
            {
                // 更新ファイルフォルダ・解凍先フォルダを作り直す
                if (Directory.Exists(dldir)) Directory.Delete(dldir, true);
                if (Directory.Exists(tmpdir)) Directory.Delete(tmpdir, true);
                Directory.CreateDirectory(dldir);
                Directory.CreateDirectory(tmpdir);
                Program.Download(Config.DLURL, dldir + "\\" + Config.DLFILE);
                Zip.ZipExtractArchive(dldir + "\\" + Config.DLFILE, tmpdir);
                Process.Start(Path.Combine(FormMain.AppPath, Config.UPDATESYSNAME));
            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "アップデートエラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
                Close();
                return;
            }
            DialogResult = DialogResult.OK;
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            Label1 = new Label();
            ButtonCancel = new Button();
            ButtonSysUpdate = new Button();
            SuspendLayout();
            //
            //Label1
            //
            Label1.AutoSize = true;
            Label1.Location = new Point(41, 35);
            Label1.Name = "Label1";
            Label1.Size = new Size(346, 15);
            Label1.TabIndex = 17;
            Label1.Text = "RIKコンシェルシステムの最新のバージョンが利用可能です。";
            //
            //ButtonCancel
            //
            ButtonCancel.Location = new Point(252, 94);
            ButtonCancel.Name = "ButtonCancel";
            ButtonCancel.Size = new Size(135, 23);
            ButtonCancel.TabIndex = 21;
            ButtonCancel.Text = "キャンセル";
            ButtonCancel.UseVisualStyleBackColor = true;

            ButtonCancel.Click += ButtonCancel_Click;
            //
            //ButtonSysUpdate
            //
            ButtonSysUpdate.Location = new Point(252, 62);
            ButtonSysUpdate.Name = "ButtonSysUpdate";
            ButtonSysUpdate.Size = new Size(135, 23);
            ButtonSysUpdate.TabIndex = 20;
            ButtonSysUpdate.Text = "実行";
            ButtonSysUpdate.UseVisualStyleBackColor = true;

            ButtonSysUpdate.Click += ButtonSysUpdate_Click;
            //
            //FormConfirm
            //
            AutoScaleDimensions = new SizeF(8.0f, 15.0f);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(436, 131);
            this.Controls.Add(ButtonCancel);
            this.Controls.Add(ButtonSysUpdate);
            this.Controls.Add(Label1);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "FormConfirm";
            StartPosition = FormStartPosition.CenterScreen;
            Text = "FormConfirm";
            ResumeLayout(false);
            PerformLayout();
        }
    }
}

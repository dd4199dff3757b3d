/*
 * Guides the user through two steps shown as fixed text: download the update tool, then run it
 * with the key inserted. The download button passes a fixed URL to Process.Start, which opens it
 * with the system's default handler. The control box is hidden. Both the close button and the
 * small red corner button, whose Marlett "r" draws a close glyph, simply close the form.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace PelbeZo
{
    public class FormDongleUpdate : Form
    {
        private IContainer components;

        internal PictureBox PictureBox2;

        internal PictureBox PictureBox1;

        internal PictureBox PictureBox3;

        internal Label Label55;

        internal Label Label56;

        private Button button_close;

        internal Button button_UpdateToolDL;

        internal Button button1;
        public FormDongleUpdate()
        {
            InitializeComponent();
        }

        private void button_close_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void button1_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void button_UpdateToolDL_Click(object sender, EventArgs e)
        {
            try
            {
                // If the handler cannot be launched, the exception is caught and its message is
                // shown in an error box, so the failure does not end the program.
                Process.Start("http://tools.example/lisencemng-tool/LicenseManager-Tool-JPN.exe");

            }
            catch (Exception ex)
            {
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Hand);
            }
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormDongleUpdate));
            PictureBox2 = new PictureBox();
            PictureBox1 = new PictureBox();
            PictureBox3 = new PictureBox();
            Label55 = new Label();
            Label56 = new Label();
            button_close = new Button();
            button_UpdateToolDL = new Button();
            button1 = new Button();
            ((System.ComponentModel.ISupportInitialize)PictureBox2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)PictureBox1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)PictureBox3).BeginInit();
            SuspendLayout();
            //
            //PictureBox2
            //
            PictureBox2.BackColor = Color.White;
            PictureBox2.Image = (Image)resources.GetObject("PictureBox2.Image");
            PictureBox2.Location = new Point(183, 24);
            PictureBox2.Name = "PictureBox2";
            PictureBox2.Size = new Size(136, 39);
            PictureBox2.SizeMode = PictureBoxSizeMode.AutoSize;
            PictureBox2.TabIndex = 28;
            PictureBox2.TabStop = false;
            //
            //PictureBox1
            //
            PictureBox1.BackColor = Color.White;
            PictureBox1.Image = (Image)resources.GetObject("PictureBox1.Image");
            PictureBox1.Location = new Point(28, 24);
            PictureBox1.Name = "PictureBox1";
            PictureBox1.Size = new Size(136, 40);
            PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize;
            PictureBox1.TabIndex = 27;
            PictureBox1.TabStop = false;
            //
            //PictureBox3
            //
            PictureBox3.BackColor = Color.White;
            PictureBox3.Image = (Image)resources.GetObject("PictureBox3.Image");
            PictureBox3.Location = new Point(447, 164);
            PictureBox3.Name = "PictureBox3";
            PictureBox3.Size = new Size(70, 70);
            PictureBox3.SizeMode = PictureBoxSizeMode.StretchImage;
            PictureBox3.TabIndex = 40;
            PictureBox3.TabStop = false;
            //
            //Label55
            //
            Label55.AutoSize = true;
            Label55.Font = new Font("メイリオ", 9.0f, FontStyle.Regular, GraphicsUnit.Point, 128);
            Label55.Location = new Point(27, 71);
            Label55.Name = "Label55";
            Label55.Size = new Size(505, 23);
            Label55.TabIndex = 41;
            Label55.Text = "①アップデートツールをダウンロードしインストールを実行して下さい。";
            //
            //Label56
            //
            Label56.AutoSize = true;
            Label56.Font = new Font("メイリオ", 9.0f, FontStyle.Regular, GraphicsUnit.Point, 128);
            Label56.Location = new Point(27, 164);
            Label56.Name = "Label56";
            Label56.Size = new Size(420, 69);
            Label56.TabIndex = 43;
            Label56.Text =
                "②デスクトップアイコンからLicense Manager Toolを\r\n起動して下さい。コンピュータにプロテクトキーを挿入し 、\r\nインターネットに接続されていることを確認してください。";
            //
            //button_close
            //
            button_close.BackColor = Color.FromArgb(243, 144, 0);
            button_close.FlatStyle = FlatStyle.Flat;
            button_close.Font = new Font("メイリオ", 10.2f, FontStyle.Regular, GraphicsUnit.Point, 128);
            button_close.ForeColor = Color.White;
            button_close.Location = new Point(171, 252);
            button_close.Name = "button_close";
            button_close.Size = new Size(203, 40);
            button_close.TabIndex = 44;
            button_close.Text = "閉じる";
            button_close.UseVisualStyleBackColor = false;

            button_close.Click += button_close_Click;
            //
            //button_UpdateToolDL
            //
            button_UpdateToolDL.BackColor = Color.FromArgb(33, 117, 155);
            button_UpdateToolDL.ImageAlign = ContentAlignment.BottomRight;
            button_UpdateToolDL.Location = new Point(160, 97);
            button_UpdateToolDL.Name = "button_UpdateToolDL";
            button_UpdateToolDL.Size = new Size(225, 40);
            button_UpdateToolDL.TabIndex = 270;
            button_UpdateToolDL.Text = "ダウンロード";
            button_UpdateToolDL.FlatStyle = FlatStyle.Flat;
            button_UpdateToolDL.FlatAppearance.BorderSize = 0;
            button_UpdateToolDL.ForeColor = Color.White;
            button_UpdateToolDL.Font = new Font("メイリオ", 9, FontStyle.Regular, GraphicsUnit.Point, 128);
            button_UpdateToolDL.UseVisualStyleBackColor = false;

            button_UpdateToolDL.Click += button_UpdateToolDL_Click;
            //
            //button1
            //
            button1.BackColor = Color.FromArgb(192, 0, 0);
            button1.Location = new Point(496, 0);
            button1.Name = "button1";
            button1.Size = new Size(48, 30);
            button1.TabIndex = 280;
            button1.TabStop = false;
            button1.Text = "r";
            button1.FlatStyle = FlatStyle.Flat;
            button1.FlatAppearance.BorderSize = 0;
            button1.ForeColor = Color.White;
            button1.Font = new Font("Marlett", 10.8f, FontStyle.Bold, GraphicsUnit.Point, 2);
            button1.UseVisualStyleBackColor = false;

            button1.Click += button1_Click;
            //
            //FormDongleUpdate
            //
            AutoScaleMode = AutoScaleMode.None;
            BackColor = Color.White;
            ClientSize = new Size(545, 303);
            ControlBox = false;
            Controls.Add(button1);
            Controls.Add(button_UpdateToolDL);
            Controls.Add(button_close);
            Controls.Add(Label56);
            Controls.Add(Label55);
            Controls.Add(PictureBox3);
            Controls.Add(PictureBox2);
            Controls.Add(PictureBox1);
            FormBorderStyle = FormBorderStyle.FixedToolWindow;
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "FormDongleUpdate";
            ShowIcon = false;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterScreen;
            ((System.ComponentModel.ISupportInitialize)PictureBox2).EndInit();
            ((System.ComponentModel.ISupportInitialize)PictureBox1).EndInit();
            ((System.ComponentModel.ISupportInitialize)PictureBox3).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }
    }
}

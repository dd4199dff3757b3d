/*
 * Displays a notice whose text and request-button visibility come from the caller through msg and
 * btnflg. Set both before showing the form, because the Load handler copies them into the controls
 * only once and later changes are not shown. The request button closes this notice and then opens
 * a browser form modally on a fixed page.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Text;
using System.Windows.Forms;

namespace PelbeZo
{
    public class FormDeadlineMsg : Form
    {
        private bool _btnflg;
        private string _msg;

        private IContainer components;

        private Label labelMSG;

        private Button buttonClose;

        private Button buttonReq;

        public FormDeadlineMsg()
        {
            InitializeComponent();
        }

        public bool btnflg
        {
            get { return _btnflg; }
            set { _btnflg = value; }
        }

        public string msg
        {
            get { return _msg; }
            set { _msg = value; }
        }

        private void buttonClose_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void FormDeadlineMsg_Load(object sender, EventArgs e)
        {
            // When btnflg is false the request button is hidden, leaving only the close button.
            buttonReq.Visible = _btnflg;

            labelMSG.Text = _msg;//メッセージ
        }

        private void buttonReq_Click(object sender, EventArgs e)
        {
            Close();
            // Close is requested before the browser form opens. f is disposed explicitly once its
            // modal ShowDialog call returns.
            FormBrowser02 f = new FormBrowser02
            {
                url = @"http://products.example/keizoku_form/"
            };
            f.ShowDialog(this);
            f.Dispose();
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormDeadlineMsg));
            labelMSG = new Label();
            buttonClose = new Button();
            buttonReq = new Button();
            SuspendLayout();
            //
            //labelMSG
            //
            labelMSG.AutoSize = true;
            labelMSG.Font = new Font("メイリオ", 9.75f, FontStyle.Regular, GraphicsUnit.Point, 128);
            labelMSG.Location = new Point(12, 12);
            labelMSG.Name = "labelMSG";
            labelMSG.Size = new Size(458, 280);
            labelMSG.TabIndex = 0;
            labelMSG.Text = resources.GetString("labelMSG.Text");
            //
            //buttonClose
            //
            buttonClose.Location = new Point(439, 280);
            buttonClose.Name = "buttonClose";
            buttonClose.Size = new Size(118, 25);
            buttonClose.TabIndex = 1;
            buttonClose.Text = "閉じる";
            buttonClose.UseVisualStyleBackColor = true;

            buttonClose.Click += buttonClose_Click;
            //
            //buttonReq
            //
            buttonReq.Location = new Point(342, 71);
            buttonReq.Name = "buttonReq";
            buttonReq.Size = new Size(215, 25);
            buttonReq.TabIndex = 2;
            buttonReq.Text = "継続をご希望される方はこちら";
            buttonReq.UseVisualStyleBackColor = true;

            buttonReq.Click += buttonReq_Click;
            //
            //FormDeadlineMsg
            //
            AutoScaleDimensions = new SizeF(7.0f, 18.0f);
            AutoScaleMode = AutoScaleMode.Font;
            ClientSize = new Size(569, 317);
            Controls.Add(buttonReq);
            Controls.Add(buttonClose);
            Controls.Add(labelMSG);
            Font = new Font("メイリオ", 9, FontStyle.Regular, GraphicsUnit.Point, 128);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            Margin = new Padding(3, 4, 3, 4);
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "FormDeadlineMsg";
            ShowIcon = false;
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterScreen;
            Text = "ご案内";

            Load += FormDeadlineMsg_Load;
            ResumeLayout(false);
            PerformLayout();
        }
    }
}

/*
 * Shows a fixed-size, centred dialog with one label and two buttons. The constructor builds and
 * wires the controls through InitializeComponent, and the cancel button closes the form.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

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
        private void ButtonSysUpdate_Click(object sender, EventArgs e)
        {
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

namespace PelbeZo
{
	partial class FormSupportIdPw
	{
		private System.ComponentModel.IContainer components = null;

		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region Windows フォーム デザイナーで生成されたコード

		private void InitializeComponent()
		{
			this.TextBoxUserPW = new System.Windows.Forms.TextBox();
			this.TextBoxUserID = new System.Windows.Forms.TextBox();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.ButtonCancel = new System.Windows.Forms.Button();
			this.ButtonOK = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// TextBoxUserPW
			// 
			this.TextBoxUserPW.Location = new System.Drawing.Point(92, 50);
			this.TextBoxUserPW.Name = "TextBoxUserPW";
			this.TextBoxUserPW.PasswordChar = '●';
			this.TextBoxUserPW.Size = new System.Drawing.Size(242, 19);
			this.TextBoxUserPW.TabIndex = 7;
			// 
			// TextBoxUserID
			// 
			this.TextBoxUserID.Location = new System.Drawing.Point(92, 16);
			this.TextBoxUserID.Name = "TextBoxUserID";
			this.TextBoxUserID.Size = new System.Drawing.Size(242, 19);
			this.TextBoxUserID.TabIndex = 6;
			// 
			// Label6
			// 
			this.Label6.AutoSize = true;
			this.Label6.Location = new System.Drawing.Point(20, 53);
			this.Label6.Name = "Label6";
			this.Label6.Size = new System.Drawing.Size(52, 12);
			this.Label6.TabIndex = 5;
			this.Label6.Text = "パスワード";
			// 
			// Label5
			// 
			this.Label5.AutoSize = true;
			this.Label5.Location = new System.Drawing.Point(20, 20);
			this.Label5.Name = "Label5";
			this.Label5.Size = new System.Drawing.Size(40, 12);
			this.Label5.TabIndex = 4;
			this.Label5.Text = "保守ID";
			// 
			// ButtonCancel
			// 
			this.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.ButtonCancel.Location = new System.Drawing.Point(244, 88);
			this.ButtonCancel.Name = "ButtonCancel";
			this.ButtonCancel.Size = new System.Drawing.Size(90, 23);
			this.ButtonCancel.TabIndex = 9;
			this.ButtonCancel.Text = "キャンセル";
			this.ButtonCancel.UseVisualStyleBackColor = true;
			// 
			// ButtonOK
			// 
			this.ButtonOK.Location = new System.Drawing.Point(130, 88);
			this.ButtonOK.Name = "ButtonOK";
			this.ButtonOK.Size = new System.Drawing.Size(90, 23);
			this.ButtonOK.TabIndex = 8;
			this.ButtonOK.Text = "OK";
			this.ButtonOK.UseVisualStyleBackColor = true;
			this.ButtonOK.Click += new System.EventHandler(this.ButtonOK_Click);
			// 
			// FormSupportIdPw
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(352, 126);
			this.Controls.Add(this.ButtonCancel);
			this.Controls.Add(this.ButtonOK);
			this.Controls.Add(this.TextBoxUserPW);
			this.Controls.Add(this.TextBoxUserID);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label5);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "FormSupportIdPw";
			this.ShowIcon = false;
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "保守IDとパスワードの設定";
			this.TopMost = true;
			this.Load += new System.EventHandler(this.FormSupportIdPw_Load);
			this.ResumeLayout(false);
			this.PerformLayout();

		}

		#endregion

		private System.Windows.Forms.TextBox TextBoxUserPW;
		private System.Windows.Forms.TextBox TextBoxUserID;
		private System.Windows.Forms.Label Label6;
		private System.Windows.Forms.Label Label5;
		private System.Windows.Forms.Button ButtonCancel;
		private System.Windows.Forms.Button ButtonOK;
	}
}

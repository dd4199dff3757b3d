namespace PelbeZo
{
	partial class FormSystemPlan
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
			this.label_keyno = new System.Windows.Forms.Label();
			this.textBox_keyno = new System.Windows.Forms.TextBox();
			this.button_ok = new System.Windows.Forms.Button();
			this.button_close = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// label_keyno
			// 
			this.label_keyno.AutoSize = true;
			this.label_keyno.Location = new System.Drawing.Point(20, 20);
			this.label_keyno.Name = "label_keyno";
			this.label_keyno.Size = new System.Drawing.Size(300, 36);
			this.label_keyno.TabIndex = 0;
			this.label_keyno.Text = "システムプランをご利用になるには、\r\nプロテクトキー番号を入力して下さい。";
			// 
			// textBox_keyno
			// 
			this.textBox_keyno.Location = new System.Drawing.Point(24, 70);
			this.textBox_keyno.Name = "textBox_keyno";
			this.textBox_keyno.Size = new System.Drawing.Size(250, 25);
			this.textBox_keyno.TabIndex = 1;
			// 
			// button_ok
			// 
			this.button_ok.Location = new System.Drawing.Point(120, 115);
			this.button_ok.Name = "button_ok";
			this.button_ok.Size = new System.Drawing.Size(110, 29);
			this.button_ok.TabIndex = 2;
			this.button_ok.Text = "設定";
			this.button_ok.UseVisualStyleBackColor = true;
			this.button_ok.Click += new System.EventHandler(this.button_ok_Click);
			// 
			// button_close
			// 
			this.button_close.Location = new System.Drawing.Point(240, 115);
			this.button_close.Name = "button_close";
			this.button_close.Size = new System.Drawing.Size(110, 29);
			this.button_close.TabIndex = 3;
			this.button_close.Text = "閉じる";
			this.button_close.UseVisualStyleBackColor = true;
			this.button_close.Click += new System.EventHandler(this.button_close_Click);
			// 
			// FormSystemPlan
			// 
			this.AcceptButton = this.button_ok;
			this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 18F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.CancelButton = this.button_close;
			this.ClientSize = new System.Drawing.Size(370, 160);
			this.Controls.Add(this.button_close);
			this.Controls.Add(this.button_ok);
			this.Controls.Add(this.textBox_keyno);
			this.Controls.Add(this.label_keyno);
			this.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "FormSystemPlan";
			this.ShowIcon = false;
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "システムプランの設定";
			this.Load += new System.EventHandler(this.FormSystemPlan_Load);
			this.ResumeLayout(false);
			this.PerformLayout();

		}

		#endregion

		private System.Windows.Forms.Label label_keyno;
		private System.Windows.Forms.TextBox textBox_keyno;
		private System.Windows.Forms.Button button_ok;
		private System.Windows.Forms.Button button_close;
	}
}

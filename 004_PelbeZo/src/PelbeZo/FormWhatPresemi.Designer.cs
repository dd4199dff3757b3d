namespace PelbeZo
{
	partial class FormWhatPresemi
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
			this.label_title = new System.Windows.Forms.Label();
			this.label_text = new System.Windows.Forms.Label();
			this.button_close = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// label_title
			// 
			this.label_title.AutoSize = true;
			this.label_title.Font = new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_title.Location = new System.Drawing.Point(20, 18);
			this.label_title.Name = "label_title";
			this.label_title.Size = new System.Drawing.Size(200, 24);
			this.label_title.TabIndex = 0;
			this.label_title.Text = "プレミアムセミナーとは";
			// 
			// label_text
			// 
			this.label_text.AutoSize = true;
			this.label_text.Location = new System.Drawing.Point(22, 56);
			this.label_text.Name = "label_text";
			this.label_text.Size = new System.Drawing.Size(520, 90);
			this.label_text.TabIndex = 1;
			this.label_text.Text = "プレミアム動画のテキスト・練習データを使って、講師が直接ご説明する有料のセミナーです。\r\n" +
    "オンライン、またはショールームで受講いただけます。\r\n\r\n" +
    "受講費用・開催日程は、「今月のプレミアムセミナーはこちら」からお申し込みページでご確認下さい。";
			// 
			// button_close
			// 
			this.button_close.Location = new System.Drawing.Point(440, 165);
			this.button_close.Name = "button_close";
			this.button_close.Size = new System.Drawing.Size(118, 29);
			this.button_close.TabIndex = 2;
			this.button_close.Text = "閉じる";
			this.button_close.UseVisualStyleBackColor = true;
			this.button_close.Click += new System.EventHandler(this.button_close_Click);
			// 
			// FormWhatPresemi
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 18F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(580, 210);
			this.Controls.Add(this.button_close);
			this.Controls.Add(this.label_text);
			this.Controls.Add(this.label_title);
			this.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "FormWhatPresemi";
			this.ShowIcon = false;
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "プレミアムセミナー受講費用（オンライン・ショールーム）";
			this.ResumeLayout(false);
			this.PerformLayout();

		}

		#endregion

		private System.Windows.Forms.Label label_title;
		private System.Windows.Forms.Label label_text;
		private System.Windows.Forms.Button button_close;
	}
}

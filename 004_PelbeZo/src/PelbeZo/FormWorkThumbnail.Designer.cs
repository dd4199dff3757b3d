namespace PelbeZo
{
	partial class FormWorkThumbnail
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
			this.flowLayoutPanel_works = new System.Windows.Forms.FlowLayoutPanel();
			this.button_back = new System.Windows.Forms.Button();
			this.label_page = new System.Windows.Forms.Label();
			this.button_next = new System.Windows.Forms.Button();
			this.button_close = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// flowLayoutPanel_works
			// 
			this.flowLayoutPanel_works.Location = new System.Drawing.Point(12, 12);
			this.flowLayoutPanel_works.Name = "flowLayoutPanel_works";
			this.flowLayoutPanel_works.Size = new System.Drawing.Size(940, 510);
			this.flowLayoutPanel_works.TabIndex = 0;
			// 
			// button_back
			// 
			this.button_back.Location = new System.Drawing.Point(330, 535);
			this.button_back.Name = "button_back";
			this.button_back.Size = new System.Drawing.Size(100, 29);
			this.button_back.TabIndex = 1;
			this.button_back.Text = "〈 前へ";
			this.button_back.UseVisualStyleBackColor = true;
			this.button_back.Click += new System.EventHandler(this.button_back_Click);
			// 
			// label_page
			// 
			this.label_page.Location = new System.Drawing.Point(430, 540);
			this.label_page.Name = "label_page";
			this.label_page.Size = new System.Drawing.Size(100, 20);
			this.label_page.TabIndex = 2;
			this.label_page.Text = "1 / 1";
			this.label_page.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// button_next
			// 
			this.button_next.Location = new System.Drawing.Point(530, 535);
			this.button_next.Name = "button_next";
			this.button_next.Size = new System.Drawing.Size(100, 29);
			this.button_next.TabIndex = 3;
			this.button_next.Text = "次へ 〉";
			this.button_next.UseVisualStyleBackColor = true;
			this.button_next.Click += new System.EventHandler(this.button_next_Click);
			// 
			// button_close
			// 
			this.button_close.Location = new System.Drawing.Point(834, 535);
			this.button_close.Name = "button_close";
			this.button_close.Size = new System.Drawing.Size(118, 29);
			this.button_close.TabIndex = 4;
			this.button_close.Text = "閉じる";
			this.button_close.UseVisualStyleBackColor = true;
			this.button_close.Click += new System.EventHandler(this.button_close_Click);
			// 
			// FormWorkThumbnail
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 18F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(964, 576);
			this.Controls.Add(this.button_close);
			this.Controls.Add(this.button_next);
			this.Controls.Add(this.label_page);
			this.Controls.Add(this.button_back);
			this.Controls.Add(this.flowLayoutPanel_works);
			this.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "FormWorkThumbnail";
			this.ShowIcon = false;
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "自社施工例スライド";
			this.Load += new System.EventHandler(this.FormWorkThumbnail_Load);
			this.ResumeLayout(false);

		}

		#endregion

		private System.Windows.Forms.FlowLayoutPanel flowLayoutPanel_works;
		private System.Windows.Forms.Button button_back;
		private System.Windows.Forms.Label label_page;
		private System.Windows.Forms.Button button_next;
		private System.Windows.Forms.Button button_close;
	}
}

namespace PelbeZo
{
	partial class FormNewsMore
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
			this.listView_News = new System.Windows.Forms.ListView();
			this.columnHeader_date = new System.Windows.Forms.ColumnHeader();
			this.columnHeader_title = new System.Windows.Forms.ColumnHeader();
			this.button_close = new System.Windows.Forms.Button();
			this.SuspendLayout();
			// 
			// listView_News
			// 
			this.listView_News.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.listView_News.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader_date,
            this.columnHeader_title});
			this.listView_News.Cursor = System.Windows.Forms.Cursors.Hand;
			this.listView_News.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.listView_News.FullRowSelect = true;
			this.listView_News.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable;
			this.listView_News.Location = new System.Drawing.Point(12, 12);
			this.listView_News.MultiSelect = false;
			this.listView_News.Name = "listView_News";
			this.listView_News.Size = new System.Drawing.Size(776, 480);
			this.listView_News.TabIndex = 0;
			this.listView_News.UseCompatibleStateImageBehavior = false;
			this.listView_News.View = System.Windows.Forms.View.Details;
			this.listView_News.Click += new System.EventHandler(this.listView_News_Click);
			// 
			// columnHeader_date
			// 
			this.columnHeader_date.Text = "日付";
			this.columnHeader_date.Width = 140;
			// 
			// columnHeader_title
			// 
			this.columnHeader_title.Text = "タイトル";
			this.columnHeader_title.Width = 610;
			// 
			// button_close
			// 
			this.button_close.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.button_close.Location = new System.Drawing.Point(670, 502);
			this.button_close.Name = "button_close";
			this.button_close.Size = new System.Drawing.Size(118, 29);
			this.button_close.TabIndex = 1;
			this.button_close.Text = "閉じる";
			this.button_close.UseVisualStyleBackColor = true;
			this.button_close.Click += new System.EventHandler(this.button_close_Click);
			// 
			// FormNewsMore
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 18F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(800, 543);
			this.Controls.Add(this.button_close);
			this.Controls.Add(this.listView_News);
			this.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Margin = new System.Windows.Forms.Padding(3, 4, 3, 4);
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "FormNewsMore";
			this.ShowIcon = false;
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "お知らせ一覧";
			this.Load += new System.EventHandler(this.FormNewsMore_Load);
			this.ResumeLayout(false);

		}

		#endregion

		private System.Windows.Forms.ListView listView_News;
		private System.Windows.Forms.ColumnHeader columnHeader_date;
		private System.Windows.Forms.ColumnHeader columnHeader_title;
		private System.Windows.Forms.Button button_close;
	}
}

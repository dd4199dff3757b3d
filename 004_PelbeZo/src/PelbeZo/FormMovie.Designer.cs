namespace PelbeZo
{
	partial class FormMovie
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
			this.webBrowserMovie = new System.Windows.Forms.WebBrowser();
			this.SuspendLayout();
			// 
			// webBrowserMovie
			// 
			this.webBrowserMovie.Dock = System.Windows.Forms.DockStyle.Fill;
			this.webBrowserMovie.IsWebBrowserContextMenuEnabled = false;
			this.webBrowserMovie.Location = new System.Drawing.Point(0, 0);
			this.webBrowserMovie.MinimumSize = new System.Drawing.Size(20, 20);
			this.webBrowserMovie.Name = "webBrowserMovie";
			this.webBrowserMovie.Size = new System.Drawing.Size(825, 493);
			this.webBrowserMovie.TabIndex = 0;
			// 
			// FormMovie
			// 
			this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 18F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.ClientSize = new System.Drawing.Size(825, 493);
			this.Controls.Add(this.webBrowserMovie);
			this.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Margin = new System.Windows.Forms.Padding(3, 5, 3, 5);
			this.MinimizeBox = false;
			this.Name = "FormMovie";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
			this.Text = "プレミアム動画セミナー";
			this.Load += new System.EventHandler(this.FormMovie_Load);
			this.ResumeLayout(false);

		}

		#endregion

		private System.Windows.Forms.WebBrowser webBrowserMovie;
	}
}

namespace PelbeZo
{
	partial class FormBrowser02
	{
		#region Windows フォーム デザイナーで生成されたコード

		private void InitializeComponent()
		{
			this.SuspendLayout();
			// 
			// FormBrowser02
			// 
			this.Name = "FormBrowser02";
			this.Text = "継続のお申し込み";
			this.ResumeLayout(false);

		}

		#endregion
	}
}

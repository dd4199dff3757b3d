namespace PelbeZo
{
    partial class FormWorkDetail
    {
        /// <summary>
        /// 必要なデザイナー変数です。
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// 使用中のリソースをすべてクリーンアップします。
        /// </summary>
        /// <param name="disposing">マネージド リソースを破棄する場合は true を指定し、その他の場合は false を指定します。</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows フォーム デザイナーで生成されたコード

        /// <summary>
        /// デザイナー サポートに必要なメソッドです。このメソッドの内容を
        /// コード エディターで変更しないでください。
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormWorkDetail));
            this.label_next = new System.Windows.Forms.Label();
            this.label_back = new System.Windows.Forms.Label();
            this.Button_close = new System.Windows.Forms.Button();
            this.pictureBox_image = new System.Windows.Forms.PictureBox();
            this.label_sample = new System.Windows.Forms.Label();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox_image)).BeginInit();
            this.SuspendLayout();
            // 
            // label_next
            // 
            this.label_next.Anchor = System.Windows.Forms.AnchorStyles.Right;
            this.label_next.AutoSize = true;
            this.label_next.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_next.Font = new System.Drawing.Font("メイリオ", 28.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_next.ForeColor = System.Drawing.Color.White;
            this.label_next.Location = new System.Drawing.Point(966, 335);
            this.label_next.Name = "label_next";
            this.label_next.Size = new System.Drawing.Size(78, 72);
            this.label_next.TabIndex = 310;
            this.label_next.Text = "〉";
            this.label_next.Click += new System.EventHandler(this.label_next_Click);
            // 
            // label_back
            // 
            this.label_back.Anchor = System.Windows.Forms.AnchorStyles.Left;
            this.label_back.AutoSize = true;
            this.label_back.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_back.Font = new System.Drawing.Font("メイリオ", 28.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_back.ForeColor = System.Drawing.Color.White;
            this.label_back.Location = new System.Drawing.Point(0, 335);
            this.label_back.Name = "label_back";
            this.label_back.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.label_back.Size = new System.Drawing.Size(78, 72);
            this.label_back.TabIndex = 309;
            this.label_back.Text = "〈";
            this.label_back.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.label_back.Click += new System.EventHandler(this.label_back_Click);
            // 
            // Button_close
            // 
            this.Button_close.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.Button_close.BackColor = System.Drawing.Color.Black;
            this.Button_close.FlatAppearance.BorderSize = 0;
            this.Button_close.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.Button_close.Font = new System.Drawing.Font("Marlett", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
            this.Button_close.ForeColor = System.Drawing.Color.White;
            this.Button_close.Location = new System.Drawing.Point(994, 2);
            this.Button_close.Name = "Button_close";
            this.Button_close.Size = new System.Drawing.Size(50, 33);
            this.Button_close.TabIndex = 308;
            this.Button_close.TabStop = false;
            this.Button_close.Text = "r";
            this.Button_close.UseVisualStyleBackColor = false;
            this.Button_close.Click += new System.EventHandler(this.Button_close_Click);
            // 
            // pictureBox_image
            // 
            this.pictureBox_image.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.pictureBox_image.BackColor = System.Drawing.Color.Black;
            this.pictureBox_image.ErrorImage = null;
            this.pictureBox_image.InitialImage = ((System.Drawing.Image)(resources.GetObject("pictureBox_image.InitialImage")));
            this.pictureBox_image.Location = new System.Drawing.Point(202, 158);
            this.pictureBox_image.Name = "pictureBox_image";
            this.pictureBox_image.Size = new System.Drawing.Size(637, 383);
            this.pictureBox_image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.pictureBox_image.TabIndex = 307;
            this.pictureBox_image.TabStop = false;
            // 
            // label_sample
            // 
            this.label_sample.Anchor = System.Windows.Forms.AnchorStyles.None;
            this.label_sample.AutoSize = true;
            this.label_sample.BackColor = System.Drawing.Color.Transparent;
            this.label_sample.Font = new System.Drawing.Font("メイリオ", 79.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_sample.ForeColor = System.Drawing.Color.White;
            this.label_sample.Location = new System.Drawing.Point(209, 254);
            this.label_sample.Name = "label_sample";
            this.label_sample.Size = new System.Drawing.Size(621, 201);
            this.label_sample.TabIndex = 334;
            this.label_sample.Text = "サンプル";
            this.label_sample.Visible = false;
            // 
            // FormWorkDetail
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(8F, 15F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.Black;
            this.ClientSize = new System.Drawing.Size(1045, 694);
            this.Controls.Add(this.label_sample);
            this.Controls.Add(this.label_next);
            this.Controls.Add(this.label_back);
            this.Controls.Add(this.Button_close);
            this.Controls.Add(this.pictureBox_image);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "FormWorkDetail";
            this.ShowIcon = false;
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Load += new System.EventHandler(this.FormWorkDetail_Load);
            this.Shown += new System.EventHandler(this.FormWorkDetail_Shown);
            this.KeyUp += new System.Windows.Forms.KeyEventHandler(this.FormWorkDetail_KeyUp);
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox_image)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Label label_next;
        private System.Windows.Forms.Label label_back;
        internal System.Windows.Forms.Button Button_close;
        private System.Windows.Forms.PictureBox pictureBox_image;
        private System.Windows.Forms.Label label_sample;
    }
}

using System;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
namespace PelbeZo
{
    public partial class FormMain
    {
		private void InitializeComponentPart3()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormMain));
			this.label_newsDate01.TabIndex = 18;
			this.label_newsDate01.Text = "2015年7月22日";
			// 
			// label_newsTitle01
			// 
			this.label_newsTitle01.Cursor = System.Windows.Forms.Cursors.Hand;
			this.label_newsTitle01.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_newsTitle01.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label_newsTitle01.Location = new System.Drawing.Point(159, 270);
			this.label_newsTitle01.Name = "label_newsTitle01";
			this.label_newsTitle01.Size = new System.Drawing.Size(350, 50);
			this.label_newsTitle01.TabIndex = 3;
			this.label_newsTitle01.Text = "○○○○\r\n×××××××××××××××××××××";
			this.label_newsTitle01.UseMnemonic = false;
			this.label_newsTitle01.Click += new System.EventHandler(this.newsItem_Click);
			// 
			// pictureBox_newsbanner01
			// 
			this.pictureBox_newsbanner01.BackColor = System.Drawing.Color.White;
			this.pictureBox_newsbanner01.Cursor = System.Windows.Forms.Cursors.Hand;
			this.pictureBox_newsbanner01.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_newsbanner01.Image")));
			this.pictureBox_newsbanner01.Location = new System.Drawing.Point(27, NewIconDays);
			this.pictureBox_newsbanner01.Name = "pictureBox_newsbanner01";
			this.pictureBox_newsbanner01.Size = new System.Drawing.Size(476, 190);
			this.pictureBox_newsbanner01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.pictureBox_newsbanner01.TabIndex = 0;
			this.pictureBox_newsbanner01.TabStop = false;
			this.pictureBox_newsbanner01.Click += new System.EventHandler(this.pictureBox_newsbanner01_Click);
			// 
			// Button_close
			// 
			this.Button_close.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.Button_close.BackColor = System.Drawing.Color.FromArgb(0, 52, 102);
			this.Button_close.FlatAppearance.BorderSize = 0;
			this.Button_close.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button_close.Font = new System.Drawing.Font("Marlett", 10.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(2)));
			this.Button_close.ForeColor = System.Drawing.Color.White;
			this.Button_close.Location = new System.Drawing.Point(1029, 2);
			this.Button_close.Name = "Button_close";
			this.Button_close.Size = new System.Drawing.Size(32, 30);
			this.Button_close.TabIndex = 279;
			this.Button_close.TabStop = false;
			this.Button_close.Text = "r";
			this.Button_close.UseVisualStyleBackColor = false;
			this.Button_close.Click += new System.EventHandler(this.Button_close_Click);
			// 
			// Button_Minimum
			// 
			this.Button_Minimum.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.Button_Minimum.BackColor = System.Drawing.Color.FromArgb(0, 52, 102);
			this.Button_Minimum.FlatAppearance.BorderSize = 0;
			this.Button_Minimum.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button_Minimum.Font = new System.Drawing.Font("MS UI Gothic", 10.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Button_Minimum.ForeColor = System.Drawing.Color.White;
			this.Button_Minimum.Location = new System.Drawing.Point(989, 2);
			this.Button_Minimum.Name = "Button_Minimum";
			this.Button_Minimum.Size = new System.Drawing.Size(32, 30);
			this.Button_Minimum.TabIndex = 278;
			this.Button_Minimum.TabStop = false;
			this.Button_Minimum.Text = "＿＿";
			this.Button_Minimum.UseVisualStyleBackColor = false;
			this.Button_Minimum.Click += new System.EventHandler(this.Button_Minimum_Click);
			// 
			// panel_Config
			// 
			this.panel_Config.BackColor = System.Drawing.SystemColors.Control;
			this.panel_Config.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_Config.Controls.Add(this.Button_Keyup);
			this.panel_Config.Controls.Add(this.label_cofigSoftmsg);
			this.panel_Config.Controls.Add(this.label_smsg);
			this.panel_Config.Controls.Add(this.Label_SystemplanLink);
			this.panel_Config.Controls.Add(this.Label_Systemplan05);
			this.panel_Config.Controls.Add(this.label_config07);
			this.panel_Config.Controls.Add(this.button_Sysconfig);
			this.panel_Config.Controls.Add(this.label_config06);
			this.panel_Config.Controls.Add(this.label_config03);
			this.panel_Config.Controls.Add(this.button_Zenlalor);
			this.panel_Config.Controls.Add(this.label_Zenlalorinfo);
			this.panel_Config.Controls.Add(this.label_config02);
			this.panel_Config.Controls.Add(this.button_IDPW);
			this.panel_Config.Controls.Add(this.label_supportId);
			this.panel_Config.Controls.Add(this.label_config05);
			this.panel_Config.Controls.Add(this.label_companyName);
			this.panel_Config.Controls.Add(this.label_config04);
			this.panel_Config.Controls.Add(this.label_config01);
			this.panel_Config.Dock = System.Windows.Forms.DockStyle.Fill;
			this.panel_Config.Location = new System.Drawing.Point(0, 0);
			this.panel_Config.Name = "panel_Config";
			this.panel_Config.Size = new System.Drawing.Size(1056, 611);
			this.panel_Config.TabIndex = 288;
			// 
			// label_cofigSoftmsg
			// 
			this.label_cofigSoftmsg.AutoSize = true;
			this.label_cofigSoftmsg.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_cofigSoftmsg.ForeColor = System.Drawing.Color.Red;
			this.label_cofigSoftmsg.Location = new System.Drawing.Point(90, 556);
			this.label_cofigSoftmsg.Name = "label_cofigSoftmsg";
			this.label_cofigSoftmsg.Size = new System.Drawing.Size(295, 23);
			this.label_cofigSoftmsg.TabIndex = 281;
			this.label_cofigSoftmsg.Text = "使用ソフトウェアが設定されていません。";
			// 
			// label_smsg
			// 
			this.label_smsg.AutoSize = true;
			this.label_smsg.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_smsg.ForeColor = System.Drawing.Color.Red;
			this.label_smsg.Location = new System.Drawing.Point(90, 152);
			this.label_smsg.Name = "label_smsg";
			this.label_smsg.Size = new System.Drawing.Size(342, 46);
			this.label_smsg.TabIndex = 280;
			this.label_smsg.Text = "保守IDとパスワードが入力されていません。\r\nまたは保守IDとパスワードが正しくありません。";
			// 
			// Label_SystemplanLink
			// 
			this.Label_SystemplanLink.AutoSize = true;
			this.Label_SystemplanLink.Cursor = System.Windows.Forms.Cursors.Hand;
			this.Label_SystemplanLink.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Label_SystemplanLink.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.Label_SystemplanLink.Location = new System.Drawing.Point(376, 364);
			this.Label_SystemplanLink.Name = "Label_SystemplanLink";
			this.Label_SystemplanLink.Size = new System.Drawing.Size(94, 21);
			this.Label_SystemplanLink.TabIndex = 279;
			this.Label_SystemplanLink.Text = "詳細はこちら";
			this.Label_SystemplanLink.Click += new System.EventHandler(this.Label_SystemplanLink_Click);
			// 
			// Label_Systemplan05
			// 
			this.Label_Systemplan05.AutoSize = true;
			this.Label_Systemplan05.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Label_Systemplan05.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Label_Systemplan05.Location = new System.Drawing.Point(93, 312);
			this.Label_Systemplan05.Name = "Label_Systemplan05";
			this.Label_Systemplan05.Size = new System.Drawing.Size(444, 63);
			this.Label_Systemplan05.TabIndex = 278;
			this.Label_Systemplan05.Text = "バージョンアップの提供や、システムアップの提供、\r\nシステムブラッシュアップの提供、プロテクトキーの修正保証などの\r\nサービスを受けることができます。" +
    "";
			// 
			// label_config07
			// 
			this.label_config07.AutoSize = true;
			this.label_config07.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_config07.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label_config07.Location = new System.Drawing.Point(90, 523);
			this.label_config07.Name = "label_config07";
			this.label_config07.Size = new System.Drawing.Size(402, 21);
			this.label_config07.TabIndex = 277;
			this.label_config07.Text = "本システムがインターネットに接続する為の設定を行います。";
			// 
			// button_Sysconfig
			// 
			this.button_Sysconfig.BackColor = System.Drawing.Color.FromArgb(17, 169, 237);
			this.button_Sysconfig.FlatAppearance.BorderSize = 0;
			this.button_Sysconfig.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Sysconfig.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_Sysconfig.ForeColor = System.Drawing.Color.White;
			this.button_Sysconfig.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_Sysconfig.Location = new System.Drawing.Point(669, 505);
			this.button_Sysconfig.Name = "button_Sysconfig";
			this.button_Sysconfig.Size = new System.Drawing.Size(269, 40);
			this.button_Sysconfig.TabIndex = 276;
			this.button_Sysconfig.Text = "システム設定";
			this.button_Sysconfig.UseVisualStyleBackColor = false;
			this.button_Sysconfig.Click += new System.EventHandler(this.button_Sysconfig_Click);
			// 
			// label_config06
			// 
			this.label_config06.AutoSize = true;
			this.label_config06.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_config06.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label_config06.Location = new System.Drawing.Point(90, 493);
			this.label_config06.Name = "label_config06";
			this.label_config06.Size = new System.Drawing.Size(388, 21);
			this.label_config06.TabIndex = 275;
			this.label_config06.Text = "自動更新に必用なソフトウェア指定などの設定を行います。";
			// 
			// label_config03
			// 
			this.label_config03.AutoSize = true;
			this.label_config03.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_config03.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label_config03.Location = new System.Drawing.Point(59, 451);
			this.label_config03.Name = "label_config03";
			this.label_config03.Size = new System.Drawing.Size(126, 28);
			this.label_config03.TabIndex = 274;
			this.label_config03.Text = "システム設定";
			// 
			// button_Zenlalor
			// 
			this.button_Zenlalor.BackColor = System.Drawing.Color.FromArgb(17, 169, 237);
			this.button_Zenlalor.FlatAppearance.BorderSize = 0;
			this.button_Zenlalor.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Zenlalor.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_Zenlalor.ForeColor = System.Drawing.Color.White;
			this.button_Zenlalor.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_Zenlalor.Location = new System.Drawing.Point(665, 263);
			this.button_Zenlalor.Name = "button_Zenlalor";
			this.button_Zenlalor.Size = new System.Drawing.Size(269, 40);
			this.button_Zenlalor.TabIndex = 273;
			this.button_Zenlalor.Text = "システムプランの設定";
			this.button_Zenlalor.UseVisualStyleBackColor = false;
			this.button_Zenlalor.Click += new System.EventHandler(this.button_Zenlalor_Click);
			// 
			// label_Zenlalorinfo
			// 
			this.label_Zenlalorinfo.AutoSize = true;
			this.label_Zenlalorinfo.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_Zenlalorinfo.ForeColor = System.Drawing.Color.Red;
			this.label_Zenlalorinfo.Location = new System.Drawing.Point(90, 275);
			this.label_Zenlalorinfo.Name = "label_Zenlalorinfo";
			this.label_Zenlalorinfo.Size = new System.Drawing.Size(175, 23);
			this.label_Zenlalorinfo.TabIndex = 272;
			this.label_Zenlalorinfo.Text = "未設定または未加入です";
			// 
			// label_config02
			// 
			this.label_config02.AutoSize = true;
			this.label_config02.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_config02.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label_config02.Location = new System.Drawing.Point(59, 230);
			this.label_config02.Name = "label_config02";
			this.label_config02.Size = new System.Drawing.Size(240, 28);
			this.label_config02.TabIndex = 271;
			this.label_config02.Text = "システムプランご契約情報";
			// 
			// button_IDPW
			// 
			this.button_IDPW.BackColor = System.Drawing.Color.FromArgb(17, 169, 237);
			this.button_IDPW.FlatAppearance.BorderSize = 0;
			this.button_IDPW.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_IDPW.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_IDPW.ForeColor = System.Drawing.Color.White;
			this.button_IDPW.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_IDPW.Location = new System.Drawing.Point(665, 108);
			this.button_IDPW.Name = "button_IDPW";
			this.button_IDPW.Size = new System.Drawing.Size(269, 40);
			this.button_IDPW.TabIndex = 270;
			this.button_IDPW.Text = "IDとPWを設定";
			this.button_IDPW.UseVisualStyleBackColor = false;
			this.button_IDPW.Click += new System.EventHandler(this.button_IDPW_Click);
			// 
			// label_supportId
			// 
			this.label_supportId.AutoSize = true;
			this.label_supportId.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_supportId.Location = new System.Drawing.Point(204, 121);
			this.label_supportId.Name = "label_supportId";
			this.label_supportId.Size = new System.Drawing.Size(190, 23);
			this.label_supportId.TabIndex = 6;
			this.label_supportId.Text = "00001111222233334444";
			// 
			// label_config05
			// 
			this.label_config05.AutoSize = true;
			this.label_config05.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_config05.Location = new System.Drawing.Point(90, 121);
			this.label_config05.Name = "label_config05";
			this.label_config05.Size = new System.Drawing.Size(27, 23);
			this.label_config05.TabIndex = 5;
			this.label_config05.Text = "ID";
			// 
			// label_companyName
			// 
			this.label_companyName.AutoSize = true;
			this.label_companyName.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_companyName.Location = new System.Drawing.Point(204, 79);
			this.label_companyName.Name = "label_companyName";
			this.label_companyName.Size = new System.Drawing.Size(190, 23);
			this.label_companyName.TabIndex = 4;
			this.label_companyName.Text = "株式会社bravatia";
			// 
			// label_config04
			// 
			this.label_config04.AutoSize = true;
			this.label_config04.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_config04.Location = new System.Drawing.Point(90, 79);
			this.label_config04.Name = "label_config04";
			this.label_config04.Size = new System.Drawing.Size(70, 23);
			this.label_config04.TabIndex = 3;
			this.label_config04.Text = "ご契約者";
			// 
			// label_config01
			// 
			this.label_config01.AutoSize = true;
			this.label_config01.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_config01.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label_config01.Location = new System.Drawing.Point(59, 25);
			this.label_config01.Name = "label_config01";
			this.label_config01.Size = new System.Drawing.Size(240, 28);
			this.label_config01.TabIndex = 2;
			this.label_config01.Text = "プレミアムサポートの設定";
			// 
			// panel_Inquiry
			// 
			this.panel_Inquiry.BackColor = System.Drawing.SystemColors.Control;
			this.panel_Inquiry.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_Inquiry.Controls.Add(this.button_RC11Manual);
			this.panel_Inquiry.Controls.Add(this.button_midoricareer);
			this.panel_Inquiry.Controls.Add(this.button_midorisyukatsu);
			this.panel_Inquiry.Controls.Add(this.label256);
			this.panel_Inquiry.Controls.Add(this.label257);
			this.panel_Inquiry.Controls.Add(this.button_rikds);
			this.panel_Inquiry.Controls.Add(this.label254);
			this.panel_Inquiry.Controls.Add(this.label255);
			this.panel_Inquiry.Controls.Add(this.button_RC10Manual);
			this.panel_Inquiry.Controls.Add(this.button_RC9Manual);
			this.panel_Inquiry.Controls.Add(this.button_RC8Manual2);
			this.panel_Inquiry.Controls.Add(this.button_FAQ2);
			this.panel_Inquiry.Controls.Add(this.button_Inquiry02list);
			this.panel_Inquiry.Controls.Add(this.button_Inquiry03);
			this.panel_Inquiry.Controls.Add(this.label6);
			this.panel_Inquiry.Controls.Add(this.label7);
			this.panel_Inquiry.Controls.Add(this.button_Inquiry02);
			this.panel_Inquiry.Controls.Add(this.label3);
			this.panel_Inquiry.Controls.Add(this.label4);
			this.panel_Inquiry.Controls.Add(this.label263);
			this.panel_Inquiry.Dock = System.Windows.Forms.DockStyle.Fill;
			this.panel_Inquiry.Location = new System.Drawing.Point(0, 0);
			this.panel_Inquiry.Name = "panel_Inquiry";
			this.panel_Inquiry.Size = new System.Drawing.Size(1056, 611);
			this.panel_Inquiry.TabIndex = 289;
			// 
			// button_midoricareer
			// 
			this.button_midoricareer.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_midoricareer.FlatAppearance.BorderSize = 0;
			this.button_midoricareer.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_midoricareer.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_midoricareer.ForeColor = System.Drawing.Color.White;
			this.button_midoricareer.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_midoricareer.Location = new System.Drawing.Point(759, 525);
			this.button_midoricareer.Name = "button_midoricareer";
			this.button_midoricareer.Size = new System.Drawing.Size(269, 35);
			this.button_midoricareer.TabIndex = 303;
			this.button_midoricareer.Text = "みどりのキャリア";
			this.button_midoricareer.UseVisualStyleBackColor = false;
			this.button_midoricareer.Click += new System.EventHandler(this.button_midoricareer_Click);
			// 
			// button_midorisyukatsu
			// 
			this.button_midorisyukatsu.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_midorisyukatsu.FlatAppearance.BorderSize = 0;
			this.button_midorisyukatsu.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_midorisyukatsu.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_midorisyukatsu.ForeColor = System.Drawing.Color.White;
			this.button_midorisyukatsu.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_midorisyukatsu.Location = new System.Drawing.Point(759, 567);
			this.button_midorisyukatsu.Name = "button_midorisyukatsu";
			this.button_midorisyukatsu.Size = new System.Drawing.Size(269, 35);
			this.button_midorisyukatsu.TabIndex = 302;
			this.button_midorisyukatsu.Text = "みどりの就活";
			this.button_midorisyukatsu.UseVisualStyleBackColor = false;
			this.button_midorisyukatsu.Visible = false;
			this.button_midorisyukatsu.Click += new System.EventHandler(this.button_midorisyukatsu_Click);
			// 
			// label256
			// 
			this.label256.AutoSize = true;
			this.label256.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label256.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label256.Location = new System.Drawing.Point(61, 539);
			this.label256.Name = "label256";
			this.label256.Size = new System.Drawing.Size(374, 21);
			this.label256.TabIndex = 301;
			this.label256.Text = "人材採用にお困りの際にご利用いただけるサービスです。";
			// 
			// label257
			// 
			this.label257.AutoSize = true;
			this.label257.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label257.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label257.Location = new System.Drawing.Point(59, 506);
			this.label257.Name = "label257";
			this.label257.Size = new System.Drawing.Size(191, 33);
			this.label257.TabIndex = 300;
			this.label257.Text = "人材採用サービス";
			// 
			// button_rikds
			// 
			this.button_rikds.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_rikds.FlatAppearance.BorderSize = 0;
			this.button_rikds.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_rikds.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_rikds.ForeColor = System.Drawing.Color.White;
			this.button_rikds.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_rikds.Location = new System.Drawing.Point(759, 438);
			this.button_rikds.Name = "button_rikds";
			this.button_rikds.Size = new System.Drawing.Size(269, 35);
			this.button_rikds.TabIndex = 299;
			this.button_rikds.Text = "Verdantaデザインサービス";
			this.button_rikds.UseVisualStyleBackColor = false;
			this.button_rikds.Click += new System.EventHandler(this.button_rikds_Click);
			// 
			// label254
			// 
			this.label254.AutoSize = true;
			this.label254.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label254.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label254.Location = new System.Drawing.Point(61, 452);
			this.label254.Name = "label254";
			this.label254.Size = new System.Drawing.Size(651, 21);
			this.label254.TabIndex = 298;
			this.label254.Text = "納期の集中や人員不足で図面作成が間に合わないときなどはVerdantaデザインサービスをご活用ください。\r\n";
			// 
			// label255
			// 
			this.label255.AutoSize = true;
			this.label255.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label255.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label255.Location = new System.Drawing.Point(59, 419);
			this.label255.Name = "label255";
			this.label255.Size = new System.Drawing.Size(191, 33);
			this.label255.TabIndex = 297;
			this.label255.Text = "作図代行サービス";
			// 
			// button_RC10Manual
			// 
			this.button_RC10Manual.BackColor = System.Drawing.Color.FromArgb(45, 137, 239);
			this.button_RC10Manual.FlatAppearance.BorderSize = 0;
			this.button_RC10Manual.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_RC10Manual.Font = new System.Drawing.Font("メイリオ", 11.25F, System.Drawing.FontStyle.Bold);
			this.button_RC10Manual.ForeColor = System.Drawing.Color.White;
			this.button_RC10Manual.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_RC10Manual.Location = new System.Drawing.Point(518, 103);
			this.button_RC10Manual.Name = "button_RC10Manual";
			this.button_RC10Manual.Size = new System.Drawing.Size(272, 57);
			this.button_RC10Manual.TabIndex = 296;
			this.button_RC10Manual.Text = "BELRETO10 マニュアル";
			this.button_RC10Manual.UseVisualStyleBackColor = false;
			this.button_RC10Manual.Click += new System.EventHandler(this.button_RC10Manual_Click);
			// 
			// button_RC9Manual
			// 
			this.button_RC9Manual.BackColor = System.Drawing.Color.FromArgb(45, 137, 239);
			this.button_RC9Manual.FlatAppearance.BorderSize = 0;
			this.button_RC9Manual.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_RC9Manual.Font = new System.Drawing.Font("メイリオ", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_RC9Manual.ForeColor = System.Drawing.Color.White;
			this.button_RC9Manual.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_RC9Manual.Location = new System.Drawing.Point(808, 25);
			this.button_RC9Manual.Name = "button_RC9Manual";
			this.button_RC9Manual.Size = new System.Drawing.Size(218, 72);
			this.button_RC9Manual.TabIndex = 295;
			this.button_RC9Manual.Text = "BELRETO9 マニュアル";
			this.button_RC9Manual.UseVisualStyleBackColor = false;
			this.button_RC9Manual.Click += new System.EventHandler(this.button_RC9Manual_Click);
			// 
			// button_RC8Manual2
			// 
			this.button_RC8Manual2.BackColor = System.Drawing.Color.FromArgb(45, 137, 239);
			this.button_RC8Manual2.FlatAppearance.BorderSize = 0;
			this.button_RC8Manual2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_RC8Manual2.Font = new System.Drawing.Font("メイリオ", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_RC8Manual2.ForeColor = System.Drawing.Color.White;
			this.button_RC8Manual2.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_RC8Manual2.Location = new System.Drawing.Point(808, 103);
			this.button_RC8Manual2.Name = "button_RC8Manual2";
			this.button_RC8Manual2.Size = new System.Drawing.Size(218, 57);
			this.button_RC8Manual2.TabIndex = 294;
			this.button_RC8Manual2.Text = "BELRETO8 マニュアル";
			this.button_RC8Manual2.UseVisualStyleBackColor = false;
			this.button_RC8Manual2.Click += new System.EventHandler(this.button_RC8Manual_Click);
			// 
			// button_FAQ2
			// 
			this.button_FAQ2.BackColor = System.Drawing.Color.FromArgb(9, 50, 100);
			this.button_FAQ2.FlatAppearance.BorderSize = 0;
			this.button_FAQ2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_FAQ2.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_FAQ2.ForeColor = System.Drawing.Color.White;
			this.button_FAQ2.Image = ((System.Drawing.Image)(resources.GetObject("button_FAQ2.Image")));
			this.button_FAQ2.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_FAQ2.Location = new System.Drawing.Point(53, 25);
			this.button_FAQ2.Name = "button_FAQ2";
			this.button_FAQ2.Size = new System.Drawing.Size(450, 135);
			this.button_FAQ2.TabIndex = 293;
			this.button_FAQ2.Text = "BELRETO FAQ\r\nAIによる自動応答に対応！";
			this.button_FAQ2.UseVisualStyleBackColor = false;
			this.button_FAQ2.Click += new System.EventHandler(this.button_FAQ_Click);
			// 
			// button_Inquiry02list
			// 
			this.button_Inquiry02list.BackColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.button_Inquiry02list.FlatAppearance.BorderSize = 0;
			this.button_Inquiry02list.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Inquiry02list.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_Inquiry02list.ForeColor = System.Drawing.Color.White;
			this.button_Inquiry02list.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_Inquiry02list.Location = new System.Drawing.Point(865, 270);
			this.button_Inquiry02list.Name = "button_Inquiry02list";
			this.button_Inquiry02list.Size = new System.Drawing.Size(163, 32);
			this.button_Inquiry02list.TabIndex = 287;
			this.button_Inquiry02list.Text = "回答一覧";
			this.button_Inquiry02list.UseVisualStyleBackColor = false;
			this.button_Inquiry02list.Visible = false;
			this.button_Inquiry02list.Click += new System.EventHandler(this.button_Inquiry02list_Click);
			// 
			// button_Inquiry03
			// 
			this.button_Inquiry03.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_Inquiry03.FlatAppearance.BorderSize = 0;
			this.button_Inquiry03.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Inquiry03.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_Inquiry03.ForeColor = System.Drawing.Color.White;
			this.button_Inquiry03.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_Inquiry03.Location = new System.Drawing.Point(759, 341);
			this.button_Inquiry03.Name = "button_Inquiry03";
			this.button_Inquiry03.Size = new System.Drawing.Size(269, 35);
			this.button_Inquiry03.TabIndex = 286;
			this.button_Inquiry03.Text = "お問い合わせする";
			this.button_Inquiry03.UseVisualStyleBackColor = false;
			this.button_Inquiry03.Click += new System.EventHandler(this.button_Inquiry03_Click);
			// 
			// label6
			// 
			this.label6.AutoSize = true;
			this.label6.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label6.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label6.Location = new System.Drawing.Point(61, 334);
			this.label6.Name = "label6";
			this.label6.Size = new System.Drawing.Size(528, 42);
			this.label6.TabIndex = 285;
			this.label6.Text = "その他「製品についてお問い合わせ」「お見積りについて」「導入のご相談」など\r\nこちらからお問い合わせください。";
			// 
			// label7
			// 
			this.label7.AutoSize = true;
			this.label7.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label7.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label7.Location = new System.Drawing.Point(59, 301);
			this.label7.Name = "label7";
			this.label7.Size = new System.Drawing.Size(147, 33);
			this.label7.TabIndex = 284;
			this.label7.Text = "お問い合わせ";
			// 
			// button_Inquiry02
			// 
			this.button_Inquiry02.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_Inquiry02.FlatAppearance.BorderSize = 0;
			this.button_Inquiry02.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Inquiry02.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_Inquiry02.ForeColor = System.Drawing.Color.White;
			this.button_Inquiry02.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_Inquiry02.Location = new System.Drawing.Point(759, 231);
			this.button_Inquiry02.Name = "button_Inquiry02";
			this.button_Inquiry02.Size = new System.Drawing.Size(269, 35);
			this.button_Inquiry02.TabIndex = 283;
			this.button_Inquiry02.Text = "お問い合わせする";
			this.button_Inquiry02.UseVisualStyleBackColor = false;
			this.button_Inquiry02.Click += new System.EventHandler(this.button_Inquiry02_Click);
			// 
			// label3
			// 
			this.label3.AutoSize = true;
			this.label3.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label3.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label3.Location = new System.Drawing.Point(61, 224);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(525, 42);
			this.label3.TabIndex = 282;
			this.label3.Text = "Verdanta製品に関する操作方法、技術的なこと不明点などにお答えする相談窓口です。\r\nまた、今後のサービス向上の為に、ご意見ご要望なども是非お聞かせください。";
			// 
			// label4
			// 
			this.label4.AutoSize = true;
			this.label4.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label4.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label4.Location = new System.Drawing.Point(59, 191);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(367, 33);
			this.label4.TabIndex = 281;
			this.label4.Text = "操作のお問い合わせ・ご意見ご要望";
			// 
			// label263
			// 
			this.label263.AutoSize = true;
			this.label263.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label263.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label263.Location = new System.Drawing.Point(255, 506);
			this.label263.Name = "label263";
			this.label263.Size = new System.Drawing.Size(514, 42);
			this.label263.TabIndex = 304;
			this.label263.Text = "人材採用にお困りの際にご利用いただけるサービスです。\r\n新卒採用にはみどりの就活、中途採用にはみどりのキャリアをご利用ください。\r\n";
			this.label263.Visible = false;
			// 
			// label41
			// 
			this.label41.AutoSize = true;
			this.label41.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label41.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label41.Location = new System.Drawing.Point(673, 447);
			this.label41.Name = "label41";
			this.label41.Size = new System.Drawing.Size(150, 21);
			this.label41.TabIndex = 295;
			this.label41.Text = "アプリの入手はこちら";
			this.label41.Visible = false;
			// 
			// label40
			// 
			this.label40.AutoSize = true;
			this.label40.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label40.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label40.Location = new System.Drawing.Point(814, 467);
			this.label40.Name = "label40";
			this.label40.Size = new System.Drawing.Size(92, 18);
			this.label40.TabIndex = 292;
			this.label40.Text = "アンドロイド版";
			this.label40.Visible = false;
			// 
			// label39
			// 
			this.label39.AutoSize = true;
			this.label39.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label39.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label39.Location = new System.Drawing.Point(674, 463);
			this.label39.Name = "label39";
			this.label39.Size = new System.Drawing.Size(40, 18);
			this.label39.TabIndex = 291;
			this.label39.Text = "iOS版";
			this.label39.Visible = false;
			// 
			// button_Inquiry04
			// 
			this.button_Inquiry04.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_Inquiry04.FlatAppearance.BorderSize = 0;
			this.button_Inquiry04.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Inquiry04.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_Inquiry04.ForeColor = System.Drawing.Color.White;
			this.button_Inquiry04.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_Inquiry04.Location = new System.Drawing.Point(361, 495);
			this.button_Inquiry04.Name = "button_Inquiry04";
			this.button_Inquiry04.Size = new System.Drawing.Size(269, 40);
			this.button_Inquiry04.TabIndex = 290;
			this.button_Inquiry04.Text = "お試し無料の申し込み";
			this.button_Inquiry04.UseVisualStyleBackColor = false;
			this.button_Inquiry04.Visible = false;
			this.button_Inquiry04.Click += new System.EventHandler(this.button_Inquiry04_Click);
			// 
			// label37
			// 
			this.label37.AutoSize = true;
			this.label37.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label37.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label37.Location = new System.Drawing.Point(NewIconDays, 502);
			this.label37.Name = "label37";
			this.label37.Size = new System.Drawing.Size(486, 42);
			this.label37.TabIndex = 289;
			this.label37.Text = "データの蓄積を行う事で過去物件への対応や進行中の物件の進捗を確認し、\r\nコミュニケーションの向上を目的とし誕生した現場管理アプリです。";
			this.label37.Visible = false;
			// 
			// label38
			// 
			this.label38.AutoSize = true;
			this.label38.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label38.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label38.Location = new System.Drawing.Point(3, 450);
			this.label38.Name = "label38";
			this.label38.Size = new System.Drawing.Size(257, 33);
			this.label38.TabIndex = 288;
			this.label38.Text = "リコラボ無料トライアル";
			this.label38.Visible = false;
			// 
			// button_Inquiry01
			// 
			this.button_Inquiry01.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_Inquiry01.FlatAppearance.BorderSize = 0;
			this.button_Inquiry01.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Inquiry01.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_Inquiry01.ForeColor = System.Drawing.Color.White;
			this.button_Inquiry01.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_Inquiry01.Location = new System.Drawing.Point(745, 67);
			this.button_Inquiry01.Name = "button_Inquiry01";
			this.button_Inquiry01.Size = new System.Drawing.Size(269, 40);
			this.button_Inquiry01.TabIndex = 280;
			this.button_Inquiry01.Text = "カタログ資料請求";
			this.button_Inquiry01.UseVisualStyleBackColor = false;
			this.button_Inquiry01.Click += new System.EventHandler(this.button_Inquiry01_Click);
			// 
			// label2
			// 
			this.label2.AutoSize = true;
			this.label2.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label2.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label2.Location = new System.Drawing.Point(57, 82);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(553, 21);
			this.label2.TabIndex = 279;
			this.label2.Text = "Verdanta製品に関するカタログ資料やデモをご希望の方は、こちらよりお申込みください。";
			// 
			// label1
			// 
			this.label1.AutoSize = true;
			this.label1.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label1.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label1.Location = new System.Drawing.Point(45, 30);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(301, 33);
			this.label1.TabIndex = 3;
			this.label1.Text = "デモ依頼・カタログ資料請求";
			// 
			// panel_Download
			// 
			this.panel_Download.BackColor = System.Drawing.SystemColors.Control;
			this.panel_Download.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_Download.Controls.Add(this.webBrowser_Download);
			this.panel_Download.Dock = System.Windows.Forms.DockStyle.Fill;
			this.panel_Download.Location = new System.Drawing.Point(0, 0);
			this.panel_Download.Name = "panel_Download";
			this.panel_Download.Size = new System.Drawing.Size(1056, 611);
			this.panel_Download.TabIndex = 290;
			// 
			// webBrowser_Download
			// 
			this.webBrowser_Download.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.webBrowser_Download.IsWebBrowserContextMenuEnabled = false;
			this.webBrowser_Download.Location = new System.Drawing.Point(0, 10);
			this.webBrowser_Download.MinimumSize = new System.Drawing.Size(20, 20);
			this.webBrowser_Download.Name = "webBrowser_Download";
			this.webBrowser_Download.Size = new System.Drawing.Size(1052, 560);
			this.webBrowser_Download.TabIndex = 0;
			// 
			// panel_Seminar
			// 
			this.panel_Seminar.BackColor = System.Drawing.SystemColors.Control;
			this.panel_Seminar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_Seminar.Controls.Add(this.label30);
			this.panel_Seminar.Controls.Add(this.label5);
			this.panel_Seminar.Controls.Add(this.comboBox_shiten);
			this.panel_Seminar.Controls.Add(this.label8);
			this.panel_Seminar.Controls.Add(this.button_SeminarWeb);
			this.panel_Seminar.Controls.Add(this.listView_Seminar);
			this.panel_Seminar.Dock = System.Windows.Forms.DockStyle.Fill;
			this.panel_Seminar.Location = new System.Drawing.Point(0, 0);
			this.panel_Seminar.Name = "panel_Seminar";
			this.panel_Seminar.Size = new System.Drawing.Size(1056, 611);
			this.panel_Seminar.TabIndex = 291;
			// 
			// label30
			// 
			this.label30.AutoSize = true;
			this.label30.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label30.ForeColor = System.Drawing.Color.Black;
			this.label30.Location = new System.Drawing.Point(21, 578);
			this.label30.Name = "label30";
			this.label30.Size = new System.Drawing.Size(284, 18);
			this.label30.TabIndex = 277;
			this.label30.Text = "項目をダブルクリックで詳細情報が確認できます。";
			// 
			// label5
			// 
			this.label5.AutoSize = true;
			this.label5.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label5.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label5.Location = new System.Drawing.Point(679, 19);
			this.label5.Name = "label5";
			this.label5.Size = new System.Drawing.Size(136, 21);
			this.label5.TabIndex = 276;
			this.label5.Text = "セミナー主催営業所";
			// 
			// comboBox_shiten
			// 
			this.comboBox_shiten.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.comboBox_shiten.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.comboBox_shiten.FormattingEnabled = true;
			this.comboBox_shiten.Items.AddRange(new object[] {
			"全て",
			"仙台",
			"東京",
			"名古屋",
			"大阪",
			"広島",
			"福岡",
			"E&G青山",
			"E&G大阪"});
			this.comboBox_shiten.Location = new System.Drawing.Point(854, 14);
			this.comboBox_shiten.Name = "comboBox_shiten";
			this.comboBox_shiten.Size = new System.Drawing.Size(189, 29);
			this.comboBox_shiten.TabIndex = 275;
			this.comboBox_shiten.SelectedIndexChanged += new System.EventHandler(this.comboBox_shiten_SelectedIndexChanged);
			// 
			// label8
			// 
			this.label8.AutoSize = true;
			this.label8.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label8.ForeColor = System.Drawing.Color.Black;
			this.label8.Location = new System.Drawing.Point(21, 19);
			this.label8.Name = "label8";
			this.label8.Size = new System.Drawing.Size(486, 23);
			this.label8.TabIndex = 274;
			this.label8.Text = "Verdantaでは、年間を通じて各種テーマの講習セミナーを開催しています。";
			// 
			// button_SeminarWeb
			// 
			this.button_SeminarWeb.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_SeminarWeb.FlatAppearance.BorderSize = 0;
			this.button_SeminarWeb.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_SeminarWeb.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_SeminarWeb.ForeColor = System.Drawing.Color.White;
			this.button_SeminarWeb.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_SeminarWeb.Location = new System.Drawing.Point(796, 589);
			this.button_SeminarWeb.Name = "button_SeminarWeb";
			this.button_SeminarWeb.Size = new System.Drawing.Size(246, 40);
			this.button_SeminarWeb.TabIndex = 273;
			this.button_SeminarWeb.Text = "詳細を見る";
			this.button_SeminarWeb.UseVisualStyleBackColor = false;
			this.button_SeminarWeb.Click += new System.EventHandler(this.button_SeminarWeb_Click);
			// 
			// listView_Seminar
			// 
			this.listView_Seminar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.listView_Seminar.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader5,
            this.columnHeader6,
            this.columnHeader7});
			this.listView_Seminar.Font = new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.listView_Seminar.FullRowSelect = true;
			this.listView_Seminar.Items.AddRange(new System.Windows.Forms.ListViewItem[] {
            new System.Windows.Forms.ListViewItem(new string[] {
            "2015年9月11日",
            "東京",
            "明日からできる植栽提案のコツ"}, -1, System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.Color.Empty, null),
            new System.Windows.Forms.ListViewItem(new string[] {
            "2015年9月15日",
            "仙台",
            "BELRETO 集合初期講習B（Lesson2）"}, -1, System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.Color.Empty, null),
            new System.Windows.Forms.ListViewItem(new string[] {
            "2015年9月16日",
            "広島",
            "パースレベルアップ講習\u3000\u3000～BELRETO7編～"}, -1, System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.Color.Empty, null),
            new System.Windows.Forms.ListViewItem(new string[] {
            "2015年9月17日",
            "仙台",
            "BELRETO7レンダリング講習"}, -1, System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.Color.Empty, null),
            new System.Windows.Forms.ListViewItem(new System.Windows.Forms.ListViewItem.ListViewSubItem[] {
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "2015年9月24日", System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)))),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "大阪", System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)))),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "BELRETO7 \u3000レンダリング講習～CINEMA4D編～")}, -1),
            new System.Windows.Forms.ListViewItem(new string[] {
            "2015年10月6日",
            "福岡",
            "BELRETO 新人教育向け集合講習"}, -1, System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.Color.Empty, null),
            new System.Windows.Forms.ListViewItem(new string[] {
            "2015年10月14日",
            "福岡",
            "初期提案にオススメ\u3000～BELRETO\u3000写真合成講習～"}, -1, System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.Color.Empty, null),
            new System.Windows.Forms.ListViewItem(new string[] {
            "2015年11月18日",
            "名古屋",
            "植栽プランのための植物セミナー基礎編"}, -1, System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.Color.Empty, null),
            new System.Windows.Forms.ListViewItem(new string[] {
            "2015年12月17日",
            "東京",
            "植栽デザインとCAD提案のポイントセミナー"}, -1, System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102))))), System.Drawing.Color.Empty, null)});
			this.listView_Seminar.Location = new System.Drawing.Point(21, 63);
			this.listView_Seminar.MultiSelect = false;
			this.listView_Seminar.Name = "listView_Seminar";
			this.listView_Seminar.Size = new System.Drawing.Size(1021, 510);
			this.listView_Seminar.TabIndex = 271;
			this.listView_Seminar.UseCompatibleStateImageBehavior = false;
			this.listView_Seminar.View = System.Windows.Forms.View.Details;
			this.listView_Seminar.ColumnClick += new System.Windows.Forms.ColumnClickEventHandler(this.listView_Seminar_ColumnClick);
			this.listView_Seminar.ItemMouseHover += new System.Windows.Forms.ListViewItemMouseHoverEventHandler(this.listView_Seminar_ItemMouseHover);
			this.listView_Seminar.Click += new System.EventHandler(this.listView_Seminar_Click);
			this.listView_Seminar.DoubleClick += new System.EventHandler(this.listView_Seminar_DoubleClick);
			this.listView_Seminar.MouseLeave += new System.EventHandler(this.listView_Seminar_MouseLeave);
			// 
			// columnHeader5
			// 
			this.columnHeader5.Text = "日程";
			this.columnHeader5.Width = 200;
			// 
			// columnHeader6
			// 
			this.columnHeader6.Text = "主催営業所";
			this.columnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
			this.columnHeader6.Width = 130;
			// 
			// columnHeader7
			// 
			this.columnHeader7.Text = "タイトル";
			this.columnHeader7.Width = 670;
			// 
			// panel_DS
			// 
			this.panel_DS.BackColor = System.Drawing.SystemColors.Control;
			this.panel_DS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_DS.Controls.Add(this.label13);
			this.panel_DS.Controls.Add(this.pictureBox2);
			this.panel_DS.Controls.Add(this.pictureBox1);
			this.panel_DS.Controls.Add(this.button_DSweb);
			this.panel_DS.Controls.Add(this.label_DSlink02);
			this.panel_DS.Controls.Add(this.label_DSlink01);
			this.panel_DS.Controls.Add(this.label11);
			this.panel_DS.Controls.Add(this.label12);
			this.panel_DS.Controls.Add(this.label9);
			this.panel_DS.Controls.Add(this.label10);
			this.panel_DS.Location = new System.Drawing.Point(7, 353);
			this.panel_DS.Name = "panel_DS";
			this.panel_DS.Size = new System.Drawing.Size(1026, 69);
			this.panel_DS.TabIndex = 293;
			// 
			// label13
			// 
			this.label13.AutoSize = true;
			this.label13.Font = new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label13.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			this.label13.Location = new System.Drawing.Point(275, 404);
			this.label13.Name = "label13";
			this.label13.Size = new System.Drawing.Size(170, 24);
			this.label13.TabIndex = 286;
			this.label13.Text = "スピーディーな納品。";
			// 
			// pictureBox2
			// 
			this.pictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox2.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox2.Image")));
			this.pictureBox2.Location = new System.Drawing.Point(540, 77);
			this.pictureBox2.Name = "pictureBox2";
			this.pictureBox2.Size = new System.Drawing.Size(370, 199);
			this.pictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.pictureBox2.TabIndex = 285;
			this.pictureBox2.TabStop = false;
			// 
			// pictureBox1
			// 
			this.pictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.pictureBox1.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox1.Image")));
			this.pictureBox1.Location = new System.Drawing.Point(140, 77);
			this.pictureBox1.Name = "pictureBox1";
			this.pictureBox1.Size = new System.Drawing.Size(370, 199);
			this.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.pictureBox1.TabIndex = 284;
			this.pictureBox1.TabStop = false;
			// 
			// button_DSweb
			// 
			this.button_DSweb.BackColor = System.Drawing.Color.FromArgb(255, 150, 2);
			this.button_DSweb.FlatAppearance.BorderSize = 0;
			this.button_DSweb.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_DSweb.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_DSweb.ForeColor = System.Drawing.Color.White;
			this.button_DSweb.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_DSweb.Location = new System.Drawing.Point(268, 544);
			this.button_DSweb.Name = "button_DSweb";
			this.button_DSweb.Size = new System.Drawing.Size(526, 52);
			this.button_DSweb.TabIndex = 283;
			this.button_DSweb.Text = "ご依頼・問い合わせ";
			this.button_DSweb.UseVisualStyleBackColor = false;
			this.button_DSweb.Click += new System.EventHandler(this.button_DSweb_Click);
			// 
			// label_DSlink02
			// 
			this.label_DSlink02.AutoSize = true;
			this.label_DSlink02.Cursor = System.Windows.Forms.Cursors.Hand;
			this.label_DSlink02.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_DSlink02.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label_DSlink02.Location = new System.Drawing.Point(851, 485);
			this.label_DSlink02.Name = "label_DSlink02";
			this.label_DSlink02.Size = new System.Drawing.Size(94, 21);
			this.label_DSlink02.TabIndex = 281;
			this.label_DSlink02.Text = "詳細はこちら";
			this.label_DSlink02.Visible = false;
			// 
			// label_DSlink01
			// 
			this.label_DSlink01.AutoSize = true;
			this.label_DSlink01.Cursor = System.Windows.Forms.Cursors.Hand;
			this.label_DSlink01.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_DSlink01.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label_DSlink01.Location = new System.Drawing.Point(851, 352);
			this.label_DSlink01.Name = "label_DSlink01";
			this.label_DSlink01.Size = new System.Drawing.Size(94, 21);
			this.label_DSlink01.TabIndex = 280;
			this.label_DSlink01.Text = "詳細はこちら";
			this.label_DSlink01.Click += new System.EventHandler(this.label_DSlink01_Click);
			// 
			// label11
			// 
			this.label11.AutoSize = true;
			this.label11.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label11.Location = new System.Drawing.Point(117, 451);
			this.label11.Name = "label11";
			this.label11.Size = new System.Drawing.Size(655, 46);
			this.label11.TabIndex = 7;
			this.label11.Text = "依頼書を提出していただいてから、電話または東京・神戸のオフィスにご来社のヒアリング後、\r\n設計＆作図し、実働72時間で完成データを納品いたします。";
			// 
			// label12
			// 
			this.label12.AutoSize = true;
			this.label12.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label12.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label12.Location = new System.Drawing.Point(119, 401);
			this.label12.Name = "label12";
			this.label12.Size = new System.Drawing.Size(133, 28);
			this.label12.TabIndex = 6;
			this.label12.Text = "実働72時間！";
			// 
			// label9
			// 
			this.label9.AutoSize = true;
			this.label9.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label9.Location = new System.Drawing.Point(124, 287);
			this.label9.Name = "label9";
			this.label9.Size = new System.Drawing.Size(642, 69);
			this.label9.TabIndex = 5;
			this.label9.Text = "忙しくてプランが作成できない、CAD作図の時間が取れない、CADを導入したばかりで納期に\r\n間に合うか不安…様々なお悩み・問題をヴェルダンタデザインサービスがお手伝いします。\r\nヴェルダンタデザインサービス" +
    "を御社の設計室としてお使いください。";
			// 
			// label10
			// 
			this.label10.AutoSize = true;
			this.label10.Font = new System.Drawing.Font("メイリオ", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label10.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label10.Location = new System.Drawing.Point(236, 22);
			this.label10.Name = "label10";
			this.label10.Size = new System.Drawing.Size(471, 36);
			this.label10.TabIndex = 4;
			this.label10.Text = "エクステリア設計・作図をご支援します！";
			// 
			// panel_Educate
			// 
			this.panel_Educate.BackColor = System.Drawing.Color.White;
			this.panel_Educate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_Educate.Controls.Add(this.panel4);
			this.panel_Educate.Controls.Add(this.panel3);
			this.panel_Educate.Controls.Add(this.panel2);
			this.panel_Educate.Controls.Add(this.panel1);
			this.panel_Educate.Controls.Add(this.label14);
			this.panel_Educate.Location = new System.Drawing.Point(7, 205);
			this.panel_Educate.Name = "panel_Educate";
			this.panel_Educate.Size = new System.Drawing.Size(1026, 111);
			this.panel_Educate.TabIndex = 294;
			// 
			// panel4
			// 
			this.panel4.BackColor = System.Drawing.Color.FromArgb(244, 244, 240);
			this.panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel4.Controls.Add(this.pictureBox11);
			this.panel4.Controls.Add(this.pictureBox6);
			this.panel4.Controls.Add(this.label_EGLink);
			this.panel4.Controls.Add(this.label22);
			this.panel4.Location = new System.Drawing.Point(547, 361);
			this.panel4.Name = "panel4";
			this.panel4.Size = new System.Drawing.Size(470, 270);
			this.panel4.TabIndex = 296;
			// 
			// pictureBox11
			// 
			this.pictureBox11.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox11.Image")));
			this.pictureBox11.Location = new System.Drawing.Point(216, 132);
			this.pictureBox11.Name = "pictureBox11";
			this.pictureBox11.Size = new System.Drawing.Size(168, 31);
			this.pictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.pictureBox11.TabIndex = 297;
			this.pictureBox11.TabStop = false;
			// 
			// pictureBox6
			// 
			this.pictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.pictureBox6.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox6.Image")));
			this.pictureBox6.Location = new System.Drawing.Point(85, 14);
			this.pictureBox6.Name = "pictureBox6";
			this.pictureBox6.Size = new System.Drawing.Size(300, 150);
			this.pictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.pictureBox6.TabIndex = 296;
			this.pictureBox6.TabStop = false;
			// 
			// label_EGLink
			// 
			this.label_EGLink.AutoSize = true;
			this.label_EGLink.Cursor = System.Windows.Forms.Cursors.Hand;
			this.label_EGLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_EGLink.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label_EGLink.Location = new System.Drawing.Point(119, 171);
			this.label_EGLink.Name = "label_EGLink";
			this.label_EGLink.Size = new System.Drawing.Size(183, 28);
			this.label_EGLink.TabIndex = 295;
			this.label_EGLink.Text = "エクステリア専門校";
			this.label_EGLink.Click += new System.EventHandler(this.label_EGLink_Click);
			// 
			// label22
			// 
			this.label22.AutoSize = true;
			this.label22.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label22.ForeColor = System.Drawing.Color.Black;
			this.label22.Location = new System.Drawing.Point(62, 216);
			this.label22.Name = "label22";
			this.label22.Size = new System.Drawing.Size(272, 17);
			this.label22.TabIndex = 294;
			this.label22.Text = "エクステリア＆&ガーデンの日本で唯一の専門校です。";
			// 
			// panel3
			// 
			this.panel3.BackColor = System.Drawing.Color.FromArgb(244, 244, 240);
			this.panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel3.Controls.Add(this.pictureBox15);
			this.panel3.Controls.Add(this.pictureBox5);
			this.panel3.Controls.Add(this.label_EXjobLink);
			this.panel3.Controls.Add(this.label20);
			this.panel3.Location = new System.Drawing.Point(45, 361);
			this.panel3.Name = "panel3";
			this.panel3.Size = new System.Drawing.Size(470, 270);
			this.panel3.TabIndex = 295;
			// 
			// pictureBox15
			// 
			this.pictureBox15.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox15.Image")));
			this.pictureBox15.Location = new System.Drawing.Point(216, 132);
			this.pictureBox15.Name = "pictureBox15";
			this.pictureBox15.Size = new System.Drawing.Size(168, 31);
			this.pictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.pictureBox15.TabIndex = 298;
			this.pictureBox15.TabStop = false;
			// 
			// pictureBox5
			// 
			this.pictureBox5.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox5.Image")));
			this.pictureBox5.Location = new System.Drawing.Point(85, NewIconDays);
			this.pictureBox5.Name = "pictureBox5";
			this.pictureBox5.Size = new System.Drawing.Size(300, 150);
			this.pictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
			this.pictureBox5.TabIndex = 296;
			this.pictureBox5.TabStop = false;
			// 
			// label_EXjobLink
			// 
			this.label_EXjobLink.AutoSize = true;
			this.label_EXjobLink.Cursor = System.Windows.Forms.Cursors.Hand;
			this.label_EXjobLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_EXjobLink.ForeColor = System.Drawing.Color.FromArgb(33, 117, 155);
			this.label_EXjobLink.Location = new System.Drawing.Point(131, 171);
			this.label_EXjobLink.Name = "label_EXjobLink";
			this.label_EXjobLink.Size = new System.Drawing.Size(164, 28);
			this.label_EXjobLink.TabIndex = 295;
			this.label_EXjobLink.Text = "エクステリア求人";
			this.label_EXjobLink.Click += new System.EventHandler(this.label_EXjobLink_Click);
			// 
			// label20
			// 
			this.label20.AutoSize = true;
			this.label20.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label20.ForeColor = System.Drawing.Color.Black;
			this.label20.Location = new System.Drawing.Point(97, 212);
			this.label20.Name = "label20";
			this.label20.Size = new System.Drawing.Size(217, 34);
			this.label20.TabIndex = 294;
			this.label20.Text = "エクステリア・外構に特化した求人・求職\r\nサイトです。";
			// 
			// panel2
			// 
			this.panel2.BackColor = System.Drawing.Color.FromArgb(244, 244, 240);
			this.panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel2.Controls.Add(this.pictureBox4);
			this.panel2.Controls.Add(this.label_EXkouzaLink);
			this.panel2.Controls.Add(this.label18);
			this.panel2.Location = new System.Drawing.Point(548, 74);
			this.panel2.Name = "panel2";
		}
    }
}

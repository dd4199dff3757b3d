/*
 * Sets up the main form's controls: the speed-up lesson panel, the tab control holding every
 * screen, the home buttons and the header bar. It wires their click and mouse handlers, then
 * resumes layout for every container and ends initialization of each picture box.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using Microsoft.VisualBasic.FileIO;
using System.Xml;
using System.Drawing;




using System.Xml.Serialization;		//追加



namespace PelbeZo {
	public partial class FormMain : Form {
		/// <summary>
		/// 必要なデザイナ変数です。
		/// </summary>
		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// 使用中のリソースをすべてクリーンアップします。
		/// </summary>
		/// <param name="disposing">マネージ リソースが破棄される場合 true、破棄されない場合は false です。</param>
		protected override void Dispose(bool disposing) {
			// Components are released only on an explicit Dispose, because managed objects must
			// not be touched on the finalizer path.
			if ( disposing && ( components != null ) ) {
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		#region Windows Form デザイナで生成されたコード

		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの内容を
		/// コード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponentPart9(){
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormMain));

			this.panel23.BackColor = System.Drawing.Color.Lavender;
			this.panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel23.Controls.Add(this.label89);
			this.panel23.Controls.Add(this.label90);
			this.panel23.Controls.Add(this.label91);
			this.panel23.Controls.Add(this.pb_RcSpupSakuzu);
			this.panel23.Controls.Add(this.label88);
			this.panel23.Controls.Add(this.btRcSpup_ManualDL);
			this.panel23.Controls.Add(this.label85);
			this.panel23.Controls.Add(this.label86);
			this.panel23.Controls.Add(this.label87);
			this.panel23.Controls.Add(this.pb_RcSpupJyunbi);
			this.panel23.Location = new System.Drawing.Point(69, 43);
			this.panel23.Name = "panel23";
			this.panel23.Size = new System.Drawing.Size(927, 472);
			this.panel23.TabIndex = 21;
			// 
			// label89
			// 
			this.label89.AutoSize = true;
			this.label89.Location = new System.Drawing.Point(302, 335);
			this.label89.Name = "label89";
			this.label89.Size = new System.Drawing.Size(361, 18);
			this.label89.TabIndex = 25;
			this.label89.Text = "内容 : 敷地の入力、 建物の入力、情報ボックスの活用、距離入力";
			// 
			// label90
			// 
			this.label90.AutoSize = true;
			this.label90.Location = new System.Drawing.Point(302, 368);
			this.label90.Name = "label90";
			this.label90.Size = new System.Drawing.Size(182, 54);
			this.label90.TabIndex = 24;
			this.label90.Text = "マニュアル　P　10　～　P　14\r\n練習データ　利用なし　\r\n再生時間：17分　　";
			// 
			// label91
			// 
			this.label91.AutoSize = true;
			this.label91.Location = new System.Drawing.Point(302, 305);
			this.label91.Name = "label91";
			this.label91.Size = new System.Drawing.Size(176, 18);
			this.label91.TabIndex = 23;
			this.label91.Text = "②スピードアップ！［作図編］";
			// 
			// pb_RcSpupSakuzu
			// 
			this.pb_RcSpupSakuzu.BackColor = System.Drawing.Color.White;
			this.pb_RcSpupSakuzu.Cursor = System.Windows.Forms.Cursors.Hand;
			this.pb_RcSpupSakuzu.Image = ((System.Drawing.Image)(resources.GetObject("pb_RcSpupSakuzu.Image")));
			this.pb_RcSpupSakuzu.Location = new System.Drawing.Point(38, 296);
			this.pb_RcSpupSakuzu.Name = "pb_RcSpupSakuzu";
			this.pb_RcSpupSakuzu.Size = new System.Drawing.Size(232, 148);
			this.pb_RcSpupSakuzu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.pb_RcSpupSakuzu.TabIndex = 22;
			this.pb_RcSpupSakuzu.TabStop = false;
			this.pb_RcSpupSakuzu.Click += new System.EventHandler(this.pb_Click);
			// 
			// label88
			// 
			this.label88.AutoSize = true;
			this.label88.Location = new System.Drawing.Point(302, 148);
			this.label88.Name = "label88";
			this.label88.Size = new System.Drawing.Size(469, 18);
			this.label88.TabIndex = 21;
			this.label88.Text = "内容 : テンプレート、 お気に入り登録、モジュールファイル(mod)、ショートカット";
			// 
			// btRcSpup_ManualDL
			// 
			this.btRcSpup_ManualDL.BackColor = System.Drawing.Color.Maroon;
			this.btRcSpup_ManualDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.btRcSpup_ManualDL.ForeColor = System.Drawing.Color.White;
			this.btRcSpup_ManualDL.Location = new System.Drawing.Point(38, 60);
			this.btRcSpup_ManualDL.Name = "btRcSpup_ManualDL";
			this.btRcSpup_ManualDL.Size = new System.Drawing.Size(232, 39);
			this.btRcSpup_ManualDL.TabIndex = 19;
			this.btRcSpup_ManualDL.Text = "マニュアルダウンロード";
			this.btRcSpup_ManualDL.UseVisualStyleBackColor = false;
			this.btRcSpup_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);
			// 
			// label85
			// 
			this.label85.AutoSize = true;
			this.label85.Location = new System.Drawing.Point(302, 192);
			this.label85.Name = "label85";
			this.label85.Size = new System.Drawing.Size(168, 54);
			this.label85.TabIndex = 18;
			this.label85.Text = "マニュアル　P　2　～　P　9\r\n練習データ　利用なし　\r\n再生時間：16分　　";
			// 
			// label86
			// 
			this.label86.AutoSize = true;
			this.label86.Location = new System.Drawing.Point(302, 118);
			this.label86.Name = "label86";
			this.label86.Size = new System.Drawing.Size(176, 18);
			this.label86.TabIndex = 17;
			this.label86.Text = "①スピードアップ！［準備編］";
			// 
			// label87
			// 
			this.label87.AutoSize = true;
			this.label87.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label87.ForeColor = System.Drawing.Color.Black;
			this.label87.Location = new System.Drawing.Point(32, 17);
			this.label87.Name = "label87";
			this.label87.Size = new System.Drawing.Size(282, 28);
			this.label87.TabIndex = 16;
			this.label87.Text = "BELRETO　スピードアップ講習";
			// 
			// pb_RcSpupJyunbi
			// 
			this.pb_RcSpupJyunbi.BackColor = System.Drawing.Color.White;
			this.pb_RcSpupJyunbi.Cursor = System.Windows.Forms.Cursors.Hand;
			this.pb_RcSpupJyunbi.Image = ((System.Drawing.Image)(resources.GetObject("pb_RcSpupJyunbi.Image")));
			this.pb_RcSpupJyunbi.Location = new System.Drawing.Point(38, 116);
			this.pb_RcSpupJyunbi.Name = "pb_RcSpupJyunbi";
			this.pb_RcSpupJyunbi.Size = new System.Drawing.Size(232, 148);
			this.pb_RcSpupJyunbi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.pb_RcSpupJyunbi.TabIndex = NewIconDays;
			this.pb_RcSpupJyunbi.TabStop = false;
			this.pb_RcSpupJyunbi.Click += new System.EventHandler(this.pb_Click);
			// 
			// panelOuter
			// 
			this.panelOuter.BackColor = System.Drawing.SystemColors.Control;
			this.panelOuter.Controls.Add(this.tabControl_PanelChenge);
			this.panelOuter.Dock = System.Windows.Forms.DockStyle.Fill;
			this.panelOuter.Location = new System.Drawing.Point(0, 66);
			this.panelOuter.Name = "panelOuter";
			this.panelOuter.Size = new System.Drawing.Size(1064, 642);
			this.panelOuter.TabIndex = 306;
			// 
			// tabControl_PanelChenge
			// 
			this.tabControl_PanelChenge.Controls.Add(this.tabPageHOME);
			this.tabControl_PanelChenge.Controls.Add(this.tabPage02);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageMOVIEseminar);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageMOVIElist);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageSEMINAR);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageUPDATE);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageCONFIG);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageNEWS);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageHISTORY);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageDOWNLOAD);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageINQUIRY);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageZENLALOR);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageOTHERS);
			this.tabControl_PanelChenge.Controls.Add(this.tabPagePRODUCTS);
			this.tabControl_PanelChenge.Controls.Add(this.tabPageSTUDY);
			this.tabControl_PanelChenge.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tabControl_PanelChenge.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.tabControl_PanelChenge.Location = new System.Drawing.Point(0, 0);
			this.tabControl_PanelChenge.Name = "tabControl_PanelChenge";
			this.tabControl_PanelChenge.SelectedIndex = 0;
			this.tabControl_PanelChenge.Size = new System.Drawing.Size(1064, 642);
			this.tabControl_PanelChenge.TabIndex = 0;
			this.tabControl_PanelChenge.Click += new System.EventHandler(this.LowerVersionGuide_Click);
			// 
			// tabPageHOME
			// 
			this.tabPageHOME.Controls.Add(this.panel_Home);
			this.tabPageHOME.Location = new System.Drawing.Point(4, 27);
			this.tabPageHOME.Name = "tabPageHOME";
			this.tabPageHOME.Padding = new System.Windows.Forms.Padding(3);
			this.tabPageHOME.Size = new System.Drawing.Size(1056, 611);
			this.tabPageHOME.TabIndex = 1;
			this.tabPageHOME.Text = "HOME";
			this.tabPageHOME.UseVisualStyleBackColor = true;
			// 
			// panel_Home
			// 
			this.panel_Home.BackColor = System.Drawing.SystemColors.Control;
			this.panel_Home.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_Home.Controls.Add(this.label_kousyuzan);
			this.panel_Home.Controls.Add(this.pictureBox_chkNews);
			this.panel_Home.Controls.Add(this.Button_Config);
			this.panel_Home.Controls.Add(this.label_Sver);
			this.panel_Home.Controls.Add(this.button_products);
			this.panel_Home.Controls.Add(this.button_History);
			this.panel_Home.Controls.Add(this.Button_Inquiry);
			this.panel_Home.Controls.Add(this.button_Study);
			this.panel_Home.Controls.Add(this.Button_News);
			this.panel_Home.Controls.Add(this.Button_Autoup);
			this.panel_Home.Dock = System.Windows.Forms.DockStyle.Fill;
			this.panel_Home.Location = new System.Drawing.Point(3, 3);
			this.panel_Home.Name = "panel_Home";
			this.panel_Home.Size = new System.Drawing.Size(1050, 605);
			this.panel_Home.TabIndex = 305;
			// 
			// label_kousyuzan
			// 
			this.label_kousyuzan.AutoSize = true;
			this.label_kousyuzan.BackColor = System.Drawing.Color.White;
			this.label_kousyuzan.Font = new System.Drawing.Font("メイリオ", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.label_kousyuzan.ForeColor = System.Drawing.Color.Red;
			this.label_kousyuzan.Location = new System.Drawing.Point(93, 582);
			this.label_kousyuzan.Name = "label_kousyuzan";
			this.label_kousyuzan.Size = new System.Drawing.Size(220, 20);
			this.label_kousyuzan.TabIndex = 290;
			this.label_kousyuzan.Text = "期限が残り30日の講習があります。";
			this.label_kousyuzan.Visible = false;
			// 
			// pictureBox_chkNews
			// 
			this.pictureBox_chkNews.BackColor = System.Drawing.Color.Transparent;
			this.pictureBox_chkNews.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_chkNews.Image")));
			this.pictureBox_chkNews.Location = new System.Drawing.Point(331, 68);
			this.pictureBox_chkNews.Name = "pictureBox_chkNews";
			this.pictureBox_chkNews.Size = new System.Drawing.Size(50, 50);
			this.pictureBox_chkNews.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.pictureBox_chkNews.TabIndex = 289;
			this.pictureBox_chkNews.TabStop = false;
			// 
			// Button_Config
			// 
			this.Button_Config.BackColor = System.Drawing.Color.White;
			this.Button_Config.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray;
			this.Button_Config.FlatAppearance.BorderSize = 2;
			this.Button_Config.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button_Config.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Button_Config.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.Button_Config.Image = ((System.Drawing.Image)(resources.GetObject("Button_Config.Image")));
			this.Button_Config.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.Button_Config.Location = new System.Drawing.Point(719, 495);
			this.Button_Config.Name = "Button_Config";
			this.Button_Config.Size = new System.Drawing.Size(325, 128);
			this.Button_Config.TabIndex = 276;
			this.Button_Config.Text = "設定";
			this.Button_Config.UseVisualStyleBackColor = false;
			this.Button_Config.Click += new System.EventHandler(this.Button_Config_Click);
			// 
			// label_Sver
			// 
			this.label_Sver.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
			this.label_Sver.BackColor = System.Drawing.SystemColors.Control;
			this.label_Sver.Font = new System.Drawing.Font("メイリオ", 7F);
			this.label_Sver.ForeColor = System.Drawing.Color.Black;
			this.label_Sver.Location = new System.Drawing.Point(974, 584);
			this.label_Sver.Name = "label_Sver";
			this.label_Sver.Size = new System.Drawing.Size(75, 20);
			this.label_Sver.TabIndex = 288;
			this.label_Sver.Text = "Ver2.0.0";
			this.label_Sver.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			// 
			// button_products
			// 
			this.button_products.BackColor = System.Drawing.Color.White;
			this.button_products.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray;
			this.button_products.FlatAppearance.BorderSize = 2;
			this.button_products.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_products.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_products.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.button_products.Image = ((System.Drawing.Image)(resources.GetObject("button_products.Image")));
			this.button_products.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.button_products.Location = new System.Drawing.Point(369, 496);
			this.button_products.Name = "button_products";
			this.button_products.Size = new System.Drawing.Size(325, 128);
			this.button_products.TabIndex = 275;
			this.button_products.Text = "       製品サービスを見る";
			this.button_products.UseVisualStyleBackColor = false;
			this.button_products.Click += new System.EventHandler(this.button_products_Click);
			// 
			// button_History
			// 
			this.button_History.BackColor = System.Drawing.Color.White;
			this.button_History.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray;
			this.button_History.FlatAppearance.BorderSize = 2;
			this.button_History.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_History.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_History.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.button_History.Image = ((System.Drawing.Image)(resources.GetObject("button_History.Image")));
			this.button_History.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.button_History.Location = new System.Drawing.Point(19, 495);
			this.button_History.Name = "button_History";
			this.button_History.Size = new System.Drawing.Size(325, 128);
			this.button_History.TabIndex = 274;
			this.button_History.Text = "   購入・講習履歴";
			this.button_History.UseVisualStyleBackColor = false;
			this.button_History.Click += new System.EventHandler(this.button_History_Click);
			// 
			// Button_Inquiry
			// 
			this.Button_Inquiry.BackColor = System.Drawing.Color.White;
			this.Button_Inquiry.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray;
			this.Button_Inquiry.FlatAppearance.BorderSize = 2;
			this.Button_Inquiry.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button_Inquiry.Font = new System.Drawing.Font("メイリオ", 15F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Button_Inquiry.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.Button_Inquiry.Image = ((System.Drawing.Image)(resources.GetObject("Button_Inquiry.Image")));
			this.Button_Inquiry.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
			this.Button_Inquiry.Location = new System.Drawing.Point(543, 259);
			this.Button_Inquiry.Name = "Button_Inquiry";
			this.Button_Inquiry.Size = new System.Drawing.Size(500, 220);
			this.Button_Inquiry.TabIndex = 273;
			this.Button_Inquiry.Text = "困った時は？\r\nAI自動応答・CAD操作マニュアル・エラー対応";
			this.Button_Inquiry.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.Button_Inquiry.UseVisualStyleBackColor = false;
			this.Button_Inquiry.Click += new System.EventHandler(this.Button_Inquiry_Click);
			// 
			// button_Study
			// 
			this.button_Study.BackColor = System.Drawing.Color.White;
			this.button_Study.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray;
			this.button_Study.FlatAppearance.BorderSize = 2;
			this.button_Study.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Study.Font = new System.Drawing.Font("メイリオ", 16F);
			this.button_Study.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.button_Study.Image = ((System.Drawing.Image)(resources.GetObject("button_Study.Image")));
			this.button_Study.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
			this.button_Study.Location = new System.Drawing.Point(18, 258);
			this.button_Study.Name = "button_Study";
			this.button_Study.Size = new System.Drawing.Size(500, 220);
			this.button_Study.TabIndex = 272;
			this.button_Study.Text = "学ぶ\r\nセミナー・エクステリア講座・動画";
			this.button_Study.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.button_Study.UseVisualStyleBackColor = false;
			this.button_Study.Click += new System.EventHandler(this.button_Study_Click);
			// 
			// Button_News
			// 
			this.Button_News.BackColor = System.Drawing.Color.White;
			this.Button_News.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray;
			this.Button_News.FlatAppearance.BorderSize = 2;
			this.Button_News.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button_News.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Button_News.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.Button_News.Image = ((System.Drawing.Image)(resources.GetObject("Button_News.Image")));
			this.Button_News.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
			this.Button_News.Location = new System.Drawing.Point(18, 19);
			this.Button_News.Name = "Button_News";
			this.Button_News.Size = new System.Drawing.Size(500, 220);
			this.Button_News.TabIndex = 270;
			this.Button_News.Text = "ニュース\r\n春のイベント・展示会・新製品情報";
			this.Button_News.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.Button_News.UseVisualStyleBackColor = false;
			this.Button_News.Click += new System.EventHandler(this.Button_News_Click);
			// 
			// Button_Autoup
			// 
			this.Button_Autoup.BackColor = System.Drawing.Color.White;
			this.Button_Autoup.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray;
			this.Button_Autoup.FlatAppearance.BorderSize = 2;
			this.Button_Autoup.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button_Autoup.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.Button_Autoup.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.Button_Autoup.Image = ((System.Drawing.Image)(resources.GetObject("Button_Autoup.Image")));
			this.Button_Autoup.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
			this.Button_Autoup.Location = new System.Drawing.Point(544, 19);
			this.Button_Autoup.Name = "Button_Autoup";
			this.Button_Autoup.Size = new System.Drawing.Size(500, 220);
			this.Button_Autoup.TabIndex = 270;
			this.Button_Autoup.Text = "データの更新\r\n最新データにアップデート";
			this.Button_Autoup.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.Button_Autoup.UseVisualStyleBackColor = false;
			this.Button_Autoup.Click += new System.EventHandler(this.Button_Autoup_Click);
			// 
			// tabPage02
			// 
			this.tabPage02.Controls.Add(this.panel_Menu);
			this.tabPage02.Location = new System.Drawing.Point(4, 27);
			this.tabPage02.Name = "tabPage02";
			this.tabPage02.Size = new System.Drawing.Size(1056, 611);
			this.tabPage02.TabIndex = 2;
			this.tabPage02.Text = "MenuOLD";
			this.tabPage02.UseVisualStyleBackColor = true;
			// 
			// tabPageMOVIEseminar
			// 
			this.tabPageMOVIEseminar.Controls.Add(this.panel_MovieSeminar);
			this.tabPageMOVIEseminar.Location = new System.Drawing.Point(4, 27);
			this.tabPageMOVIEseminar.Name = "tabPageMOVIEseminar";
			this.tabPageMOVIEseminar.Size = new System.Drawing.Size(1056, 611);
			this.tabPageMOVIEseminar.TabIndex = 6;
			this.tabPageMOVIEseminar.Text = "MOVIEseminar";
			this.tabPageMOVIEseminar.UseVisualStyleBackColor = true;
			this.tabPageMOVIEseminar.Click += new System.EventHandler(this.LowerVersionGuide_Click);
			// 
			// tabPageMOVIElist
			// 
			this.tabPageMOVIElist.Controls.Add(this.panel_MovieList);
			this.tabPageMOVIElist.Location = new System.Drawing.Point(4, 27);
			this.tabPageMOVIElist.Name = "tabPageMOVIElist";
			this.tabPageMOVIElist.Size = new System.Drawing.Size(1056, 611);
			this.tabPageMOVIElist.TabIndex = 8;
			this.tabPageMOVIElist.Text = "MOVIElist";
			this.tabPageMOVIElist.UseVisualStyleBackColor = true;
			// 
			// tabPageSEMINAR
			// 
			this.tabPageSEMINAR.Controls.Add(this.panel_Seminar);
			this.tabPageSEMINAR.Location = new System.Drawing.Point(4, 27);
			this.tabPageSEMINAR.Name = "tabPageSEMINAR";
			this.tabPageSEMINAR.Size = new System.Drawing.Size(1056, 611);
			this.tabPageSEMINAR.TabIndex = 12;
			this.tabPageSEMINAR.Text = "SEMINAR";
			this.tabPageSEMINAR.UseVisualStyleBackColor = true;
			// 
			// tabPageUPDATE
			// 
			this.tabPageUPDATE.Controls.Add(this.panel_Autoup);
			this.tabPageUPDATE.Location = new System.Drawing.Point(4, 27);
			this.tabPageUPDATE.Name = "tabPageUPDATE";
			this.tabPageUPDATE.Size = new System.Drawing.Size(1056, 611);
			this.tabPageUPDATE.TabIndex = 3;
			this.tabPageUPDATE.Text = "UPDATE";
			this.tabPageUPDATE.UseVisualStyleBackColor = true;
			// 
			// tabPageCONFIG
			// 
			this.tabPageCONFIG.Controls.Add(this.panel_Config);
			this.tabPageCONFIG.Location = new System.Drawing.Point(4, 27);
			this.tabPageCONFIG.Name = "tabPageCONFIG";
			this.tabPageCONFIG.Size = new System.Drawing.Size(1056, 611);
			this.tabPageCONFIG.TabIndex = 5;
			this.tabPageCONFIG.Text = "CONFIG";
			this.tabPageCONFIG.UseVisualStyleBackColor = true;
			// 
			// tabPageNEWS
			// 
			this.tabPageNEWS.Controls.Add(this.panel_News);
			this.tabPageNEWS.Location = new System.Drawing.Point(4, 27);
			this.tabPageNEWS.Name = "tabPageNEWS";
			this.tabPageNEWS.Size = new System.Drawing.Size(1056, 611);
			this.tabPageNEWS.TabIndex = 4;
			this.tabPageNEWS.Text = "NEWS";
			this.tabPageNEWS.UseVisualStyleBackColor = true;
			// 
			// tabPageHISTORY
			// 
			this.tabPageHISTORY.Controls.Add(this.panel_PurchaseHistory);
			this.tabPageHISTORY.Location = new System.Drawing.Point(4, 27);
			this.tabPageHISTORY.Name = "tabPageHISTORY";
			this.tabPageHISTORY.Size = new System.Drawing.Size(1056, 611);
			this.tabPageHISTORY.TabIndex = 7;
			this.tabPageHISTORY.Text = "HISTORY";
			this.tabPageHISTORY.UseVisualStyleBackColor = true;
			// 
			// tabPageDOWNLOAD
			// 
			this.tabPageDOWNLOAD.Controls.Add(this.panel_Download);
			this.tabPageDOWNLOAD.Location = new System.Drawing.Point(4, 27);
			this.tabPageDOWNLOAD.Name = "tabPageDOWNLOAD";
			this.tabPageDOWNLOAD.Size = new System.Drawing.Size(1056, 611);
			this.tabPageDOWNLOAD.TabIndex = 9;
			this.tabPageDOWNLOAD.Text = "DOWNLOAD";
			this.tabPageDOWNLOAD.UseVisualStyleBackColor = true;
			// 
			// tabPageINQUIRY
			// 
			this.tabPageINQUIRY.Controls.Add(this.panel_Inquiry);
			this.tabPageINQUIRY.Location = new System.Drawing.Point(4, 27);
			this.tabPageINQUIRY.Name = "tabPageINQUIRY";
			this.tabPageINQUIRY.Size = new System.Drawing.Size(1056, 611);
			this.tabPageINQUIRY.TabIndex = 10;
			this.tabPageINQUIRY.Text = "INQUIRY";
			this.tabPageINQUIRY.UseVisualStyleBackColor = true;
			// 
			// tabPageZENLALOR
			// 
			this.tabPageZENLALOR.Controls.Add(this.panel_Zenlalor);
			this.tabPageZENLALOR.Location = new System.Drawing.Point(4, 27);
			this.tabPageZENLALOR.Name = "tabPageZENLALOR";
			this.tabPageZENLALOR.Size = new System.Drawing.Size(1056, 611);
			this.tabPageZENLALOR.TabIndex = 11;
			this.tabPageZENLALOR.Text = "ZENLALOR";
			this.tabPageZENLALOR.UseVisualStyleBackColor = true;
			// 
			// tabPageOTHERS
			// 
			this.tabPageOTHERS.Controls.Add( this.label41 );
			this.tabPageOTHERS.Controls.Add( this.panel_Kokyaku );
			this.tabPageOTHERS.Controls.Add( this.panel_Educate );
			this.tabPageOTHERS.Controls.Add( this.panel_Teian );
			this.tabPageOTHERS.Controls.Add( this.label38 );
			this.tabPageOTHERS.Controls.Add( this.panel_DS );
			this.tabPageOTHERS.Controls.Add( this.label37 );
			this.tabPageOTHERS.Controls.Add( this.label39 );
			this.tabPageOTHERS.Controls.Add( this.label40 );
			this.tabPageOTHERS.Controls.Add( this.button_Inquiry04 );
			this.tabPageOTHERS.Controls.Add( this.pictureBox20 );
			this.tabPageOTHERS.Controls.Add( this.pictureBox19 );
			this.tabPageOTHERS.Location = new System.Drawing.Point(4, 27);
			this.tabPageOTHERS.Name = "tabPageOTHERS";
			this.tabPageOTHERS.Size = new System.Drawing.Size(1056, 611);
			this.tabPageOTHERS.TabIndex = 13;
			this.tabPageOTHERS.Text = "OTHERS";
			this.tabPageOTHERS.UseVisualStyleBackColor = true;
			// 
			// pictureBox20
			// 
			this.pictureBox20.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox20.Image")));
			this.pictureBox20.Location = new System.Drawing.Point(835, 475);
			this.pictureBox20.Name = "pictureBox20";
			this.pictureBox20.Size = new System.Drawing.Size(82, 82);
			this.pictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
			this.pictureBox20.TabIndex = 294;
			this.pictureBox20.TabStop = false;
			this.pictureBox20.Visible = false;
			// 
			// pictureBox19
			// 
			this.pictureBox19.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox19.Image")));
			this.pictureBox19.Location = new System.Drawing.Point(678, 477);
			this.pictureBox19.Name = "pictureBox19";
			this.pictureBox19.Size = new System.Drawing.Size(82, 82);
			this.pictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
			this.pictureBox19.TabIndex = 293;
			this.pictureBox19.TabStop = false;
			this.pictureBox19.Visible = false;
			// 
			// tabPagePRODUCTS
			// 
			this.tabPagePRODUCTS.Controls.Add(this.panel_Products);
			this.tabPagePRODUCTS.Location = new System.Drawing.Point(4, 27);
			this.tabPagePRODUCTS.Name = "tabPagePRODUCTS";
			this.tabPagePRODUCTS.Size = new System.Drawing.Size(1056, 611);
			this.tabPagePRODUCTS.TabIndex = 14;
			this.tabPagePRODUCTS.Text = "PRODUCTS";
			this.tabPagePRODUCTS.UseVisualStyleBackColor = true;
			// 
			// panel_Products
			// 
			this.panel_Products.BackColor = System.Drawing.SystemColors.Control;
			this.panel_Products.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_Products.Controls.Add(this.button_Inquiry01);
			this.panel_Products.Controls.Add(this.label1);
			this.panel_Products.Controls.Add(this.label2);
			this.panel_Products.Dock = System.Windows.Forms.DockStyle.Fill;
			this.panel_Products.Location = new System.Drawing.Point(0, 0);
			this.panel_Products.Name = "panel_Products";
			this.panel_Products.Size = new System.Drawing.Size(1056, 611);
			this.panel_Products.TabIndex = 294;
			// 
			// tabPageSTUDY
			// 
			this.tabPageSTUDY.Controls.Add(this.panel_study);
			this.tabPageSTUDY.Location = new System.Drawing.Point(4, 27);
			this.tabPageSTUDY.Name = "tabPageSTUDY";
			this.tabPageSTUDY.Size = new System.Drawing.Size(1056, 611);
			this.tabPageSTUDY.TabIndex = NewIconDays;
			this.tabPageSTUDY.Text = "STUDY";
			this.tabPageSTUDY.UseVisualStyleBackColor = true;
			// 
			// panel_study
			// 
			this.panel_study.AutoScroll = true;
			this.panel_study.BackColor = System.Drawing.SystemColors.Control;
			this.panel_study.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.panel_study.Dock = System.Windows.Forms.DockStyle.Fill;
			this.panel_study.Location = new System.Drawing.Point(0, 0);
			this.panel_study.Name = "panel_study";
			this.panel_study.Size = new System.Drawing.Size(1056, 611);
			this.panel_study.TabIndex = 289;
			// 
			// button_menumini
			// 
			this.button_menumini.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left)
						| System.Windows.Forms.AnchorStyles.Right)));
			this.button_menumini.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.button_menumini.FlatAppearance.BorderSize = 0;
			this.button_menumini.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_menumini.Font = new System.Drawing.Font("メイリオ", 7.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_menumini.ForeColor = System.Drawing.Color.White;
			this.button_menumini.Image = ((System.Drawing.Image)(resources.GetObject("button_menumini.Image")));
			this.button_menumini.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
			this.button_menumini.Location = new System.Drawing.Point(815, 6);
			this.button_menumini.Name = "button_menumini";
			this.button_menumini.Size = new System.Drawing.Size(79, 59);
			this.button_menumini.TabIndex = 1;
			this.button_menumini.TabStop = false;
			this.button_menumini.Text = " ホーム";
			this.button_menumini.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.button_menumini.UseVisualStyleBackColor = false;
			this.button_menumini.Click += new System.EventHandler(this.button_menumini_Click);
			// 
			// PictureBox_Logo
			// 
			this.PictureBox_Logo.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
			this.PictureBox_Logo.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.PictureBox_Logo.Image = ((System.Drawing.Image)(resources.GetObject("PictureBox_Logo.Image")));
			this.PictureBox_Logo.Location = new System.Drawing.Point(403, 9);
			this.PictureBox_Logo.Name = "PictureBox_Logo";
			this.PictureBox_Logo.Size = new System.Drawing.Size(263, 47);
			this.PictureBox_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
			this.PictureBox_Logo.TabIndex = 187;
			this.PictureBox_Logo.TabStop = false;
			this.PictureBox_Logo.Click += new System.EventHandler(this.PictureBox_Logo_Click);
			// 
			// button_Newsmini
			// 
			this.button_Newsmini.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left)
						| System.Windows.Forms.AnchorStyles.Right)));
			this.button_Newsmini.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.button_Newsmini.FlatAppearance.BorderSize = 0;
			this.button_Newsmini.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Newsmini.Font = new System.Drawing.Font("MS UI Gothic", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_Newsmini.ForeColor = System.Drawing.Color.White;
			this.button_Newsmini.Image = ((System.Drawing.Image)(resources.GetObject("button_Newsmini.Image")));
			this.button_Newsmini.Location = new System.Drawing.Point(306, 2);
			this.button_Newsmini.Name = "button_Newsmini";
			this.button_Newsmini.Size = new System.Drawing.Size(43, 30);
			this.button_Newsmini.TabIndex = 301;
			this.button_Newsmini.TabStop = false;
			this.button_Newsmini.UseVisualStyleBackColor = false;
			this.button_Newsmini.Visible = false;
			// 
			// button_menumini_2
			// 
			this.button_menumini_2.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left)
						| System.Windows.Forms.AnchorStyles.Right)));
			this.button_menumini_2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.button_menumini_2.FlatAppearance.BorderSize = 0;
			this.button_menumini_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_menumini_2.Font = new System.Drawing.Font("MS UI Gothic", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_menumini_2.ForeColor = System.Drawing.Color.White;
			this.button_menumini_2.Image = ((System.Drawing.Image)(resources.GetObject("button_menumini_2.Image")));
			this.button_menumini_2.Location = new System.Drawing.Point(699, 12);
			this.button_menumini_2.Name = "button_menumini_2";
			this.button_menumini_2.Size = new System.Drawing.Size(34, 27);
			this.button_menumini_2.TabIndex = 300;
			this.button_menumini_2.TabStop = false;
			this.button_menumini_2.UseVisualStyleBackColor = false;
			this.button_menumini_2.Visible = false;
			this.button_menumini_2.Click += new System.EventHandler(this.button_menumini_Click);
			// 
			// button_Configmini
			// 
			this.button_Configmini.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left)
						| System.Windows.Forms.AnchorStyles.Right)));
			this.button_Configmini.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.button_Configmini.FlatAppearance.BorderSize = 0;
			this.button_Configmini.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_Configmini.Font = new System.Drawing.Font("メイリオ", 7F, System.Drawing.FontStyle.Bold);
			this.button_Configmini.ForeColor = System.Drawing.Color.White;
			this.button_Configmini.Image = ((System.Drawing.Image)(resources.GetObject("button_Configmini.Image")));
			this.button_Configmini.ImageAlign = System.Drawing.ContentAlignment.TopCenter;
			this.button_Configmini.Location = new System.Drawing.Point(894, 6);
			this.button_Configmini.Name = "button_Configmini";
			this.button_Configmini.Size = new System.Drawing.Size(79, 59);
			this.button_Configmini.TabIndex = 292;
			this.button_Configmini.TabStop = false;
			this.button_Configmini.Text = " 設定";
			this.button_Configmini.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			this.button_Configmini.UseVisualStyleBackColor = false;
			this.button_Configmini.Click += new System.EventHandler(this.button_Configmini_Click);
			// 
			// PictureBox_BackArrow
			// 
			this.PictureBox_BackArrow.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.PictureBox_BackArrow.Image = ((System.Drawing.Image)(resources.GetObject("PictureBox_BackArrow.Image")));
			this.PictureBox_BackArrow.Location = new System.Drawing.Point(NewIconDays, 9);
			this.PictureBox_BackArrow.Name = "PictureBox_BackArrow";
			this.PictureBox_BackArrow.Size = new System.Drawing.Size(50, 50);
			this.PictureBox_BackArrow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
			this.PictureBox_BackArrow.TabIndex = 275;
			this.PictureBox_BackArrow.TabStop = false;
			this.PictureBox_BackArrow.Click += new System.EventHandler(this.PictureBox_BackArrow_Click);
			this.PictureBox_BackArrow.MouseLeave += new System.EventHandler(this.PictureBox_BackArrow_MouseLeave);
			this.PictureBox_BackArrow.MouseHover += new System.EventHandler(this.PictureBox_BackArrow_MouseHover);
			// 
			// PictureBox_Header
			// 
			this.PictureBox_Header.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))));
			this.PictureBox_Header.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.PictureBox_Header.Dock = System.Windows.Forms.DockStyle.Top;
			this.PictureBox_Header.Location = new System.Drawing.Point(0, 0);
			this.PictureBox_Header.Name = "PictureBox_Header";
			this.PictureBox_Header.Size = new System.Drawing.Size(1064, 66);
			this.PictureBox_Header.TabIndex = 186;
			this.PictureBox_Header.TabStop = false;
			this.PictureBox_Header.Tag = "78, 166, 234";
			this.PictureBox_Header.MouseDown += new System.Windows.Forms.MouseEventHandler(this.PictureBox_Header_MouseDown);
			this.PictureBox_Header.MouseMove += new System.Windows.Forms.MouseEventHandler(this.PictureBox_Header_MouseMove);
			// 
			// label_testmode
			// 
			this.label_testmode.AutoSize = true;
			this.label_testmode.BackColor = System.Drawing.Color.FromArgb( ((int)(((byte)(0)))), ((int)(((byte)(52)))), ((int)(((byte)(102)))) );
			this.label_testmode.Font = new System.Drawing.Font( "MS UI Gothic", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)) );
			this.label_testmode.ForeColor = System.Drawing.Color.Orange;
			this.label_testmode.Location = new System.Drawing.Point( 672, 29 );
			this.label_testmode.Name = "label_testmode";
			this.label_testmode.Size = new System.Drawing.Size( 102, 19 );
			this.label_testmode.TabIndex = 307;
			this.label_testmode.Text = "テストモード";
			this.label_testmode.Visible = false;
			// 
			// button_RC11InstDL
			// 
			this.button_RC11InstDL.BackColor = System.Drawing.Color.Teal;
			this.button_RC11InstDL.FlatAppearance.BorderSize = 0;
			this.button_RC11InstDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_RC11InstDL.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_RC11InstDL.ForeColor = System.Drawing.Color.White;
			this.button_RC11InstDL.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_RC11InstDL.Location = new System.Drawing.Point(21, 65);
			this.button_RC11InstDL.Name = "button_RC11InstDL";
			this.button_RC11InstDL.Size = new System.Drawing.Size(496, 25);
			this.button_RC11InstDL.TabIndex = 291;
			this.button_RC11InstDL.Text = "BELRETO11ランチャーインストールのダウンロード";
			this.button_RC11InstDL.UseVisualStyleBackColor = false;
			this.button_RC11InstDL.Click += new System.EventHandler(this.button_RC11InstDL_Click);
			// 
			// button_RC11Manual
			// 
			this.button_RC11Manual.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(45)))), ((int)(((byte)(137)))), ((int)(((byte)(239)))));
			this.button_RC11Manual.FlatAppearance.BorderSize = 0;
			this.button_RC11Manual.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.button_RC11Manual.Font = new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
			this.button_RC11Manual.ForeColor = System.Drawing.Color.White;
			this.button_RC11Manual.Image = ((System.Drawing.Image)(resources.GetObject("button_RC11Manual.Image")));
			this.button_RC11Manual.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
			this.button_RC11Manual.Location = new System.Drawing.Point(518, 25);
			this.button_RC11Manual.Name = "button_RC11Manual";
			this.button_RC11Manual.Size = new System.Drawing.Size(272, 72);
			this.button_RC11Manual.TabIndex = 305;
			this.button_RC11Manual.Text = "BELRETO11 マニュアル";
			this.button_RC11Manual.UseVisualStyleBackColor = false;
			this.button_RC11Manual.Click += new System.EventHandler(this.button_RC11Manual_Click);
			// 
			// FormMain
			// 
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None;
			this.BackColor = System.Drawing.Color.DimGray;
			this.ClientSize = new System.Drawing.Size(1064, 708);
			this.Controls.Add(this.label_testmode);
			this.Controls.Add(this.button_menumini);
			this.Controls.Add(this.panelOuter);
			this.Controls.Add(this.PictureBox_Logo);
			this.Controls.Add(this.button_Newsmini);
			this.Controls.Add(this.button_menumini_2);
			this.Controls.Add(this.button_Configmini);
			this.Controls.Add(this.webBrowser_Analytics);
			this.Controls.Add(this.Button_close);
			this.Controls.Add(this.Button_Minimum);
			this.Controls.Add(this.PictureBox_BackArrow);
			this.Controls.Add(this.Label_Menu);
			this.Controls.Add(this.PictureBox_Header);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MaximizeBox = false;
			this.Name = "FormMain";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "RIKコンシェル";
			this.Load += new System.EventHandler(this.FormMain_Load);
			this.Shown += new System.EventHandler(this.FormMain_Shown);
			this.panel_Menu.ResumeLayout(false);
			this.panel_Autoup.ResumeLayout(false);
			this.panel_Autoup.PerformLayout();
			this.panel_News.ResumeLayout(false);
			this.panel_News.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_newsbanner02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_newsImg06)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_newsImg04)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_newsImg02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_newsImg05)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_newsImg03)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_newsImg01)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_newsbanner01)).EndInit();
			this.panel_Config.ResumeLayout(false);
			this.panel_Config.PerformLayout();
			this.panel_Inquiry.ResumeLayout(false);
			this.panel_Inquiry.PerformLayout();
			this.panel_Download.ResumeLayout(false);
			this.panel_Seminar.ResumeLayout(false);
			this.panel_Seminar.PerformLayout();
			this.panel_DS.ResumeLayout(false);
			this.panel_DS.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
			this.panel_Educate.ResumeLayout(false);
			this.panel_Educate.PerformLayout();
			this.panel4.ResumeLayout(false);
			this.panel4.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox11)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox6)).EndInit();
			this.panel3.ResumeLayout(false);
			this.panel3.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox15)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox5)).EndInit();
			this.panel2.ResumeLayout(false);
			this.panel2.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox4)).EndInit();
			this.panel1.ResumeLayout(false);
			this.panel1.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox3)).EndInit();
			this.panel_Teian.ResumeLayout(false);
			this.panel_Teian.PerformLayout();
			this.panel6.ResumeLayout(false);
			this.panel6.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox17)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox7)).EndInit();
			this.panel7.ResumeLayout(false);
			this.panel7.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox18)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox8)).EndInit();
			this.panel8.ResumeLayout(false);
			this.panel8.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox16)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox9)).EndInit();
			this.panel9.ResumeLayout(false);
			this.panel9.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox10)).EndInit();
			this.panel_Kokyaku.ResumeLayout(false);
			this.panel_Kokyaku.PerformLayout();
			this.panel11.ResumeLayout(false);
			this.panel11.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox12)).EndInit();
			this.panel13.ResumeLayout(false);
			this.panel13.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox13)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox14)).EndInit();
			this.panel_Zenlalor.ResumeLayout(false);
			this.panel_Zenlalor.PerformLayout();
			this.panel_PurchaseHistory.ResumeLayout(false);
			this.tabControlHistory.ResumeLayout(false);
			this.tabPage1.ResumeLayout(false);
			this.tabPage1.PerformLayout();
			this.tabPage3.ResumeLayout(false);
			this.tabPage3.PerformLayout();
			this.panel33.ResumeLayout(false);
			this.panel33.PerformLayout();
			this.tabPage2.ResumeLayout(false);
			this.tabPage2.PerformLayout();
			this.panel_MovieSeminar.ResumeLayout(false);
			this.panel_MovieLineup.ResumeLayout(false);
			this.panel_MovieLineup.PerformLayout();
			this.panel43.ResumeLayout(false);
			this.panel43.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox42)).EndInit();
			this.panel42.ResumeLayout(false);
			this.panel42.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox41)).EndInit();
			this.panel41.ResumeLayout(false);
			this.panel41.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox34)).EndInit();
			this.panel40.ResumeLayout(false);
			this.panel40.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox39)).EndInit();
			this.panel39.ResumeLayout(false);
			this.panel39.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox40)).EndInit();
			this.panel38.ResumeLayout(false);
			this.panel38.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox43)).EndInit();
			this.panel37.ResumeLayout(false);
			this.panel37.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox36)).EndInit();
			this.panel36.ResumeLayout(false);
			this.panel36.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox37)).EndInit();
			this.panel35.ResumeLayout(false);
			this.panel35.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox35)).EndInit();
			this.panel34.ResumeLayout(false);
			this.panel34.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox33)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox32)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox29)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox28)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox27)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox26)).EndInit();
			this.panel12.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.pictureBox25)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox24)).EndInit();
			this.panel10.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.pictureBox22)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox23)).EndInit();
			this.panel5.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.pictureBox21)).EndInit();
			this.panel22.ResumeLayout(false);
			this.panel22.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_PBkousyu)).EndInit();
			this.panel21.ResumeLayout(false);
			this.panel21.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_VSkousyu)).EndInit();
			this.panel20.ResumeLayout(false);
			this.panel20.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_RCphotgousei)).EndInit();
			this.panel19.ResumeLayout(false);
			this.panel19.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_Tatemonokousyu)).EndInit();
			this.panel18.ResumeLayout(false);
			this.panel18.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_RCcm4D)).EndInit();
			this.panel16.ResumeLayout(false);
			this.panel16.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_ParsLvupLT)).EndInit();
			this.panel32.ResumeLayout(false);
			this.panel32.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox31)).EndInit();
			this.panel14.ResumeLayout(false);
			this.panel14.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_RCSpUp)).EndInit();
			this.panel17.ResumeLayout(false);
			this.panel17.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_ParsLvupRt)).EndInit();
			this.panel15.ResumeLayout(false);
			this.panel15.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_ParsLvupRC)).EndInit();
			this.panel31.ResumeLayout(false);
			this.panel31.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox30)).EndInit();
			this.panel_MovieList.ResumeLayout(false);
			this.panel30.ResumeLayout(false);
			this.panel30.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupBELRETO06)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupBELRETO05)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupBELRETO04)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupBELRETO03)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupBELRETO02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupBELRETO01)).EndInit();
			this.panel29.ResumeLayout(false);
			this.panel29.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_Presen02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_Presen01)).EndInit();
			this.panel27.ResumeLayout(false);
			this.panel27.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupRetouch03)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupRetouch02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupRetouch01)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox47)).EndInit();
			this.panel28.ResumeLayout(false);
			this.panel28.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_ViewSTYLE03)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_ViewSTYLE02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_ViewSTYLE01)).EndInit();
			this.panelphot.ResumeLayout(false);
			this.panelphot.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_PhotGousei03Ouyou)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PhotGousei02Ashi)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PhotGousei01Kihon)).EndInit();
			this.panel26.ResumeLayout(false);
			this.panel26.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_TatemonoToi04)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_TatemonoToi03)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_TatemonoToi0102)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_TatemonoBase03)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_TatemonoBase02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_TatemonoBase01)).EndInit();
			this.panel25.ResumeLayout(false);
			this.panel25.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_Rendering04)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_Rendering03)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_Rendering02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_Rendering01)).EndInit();
			this.panel24.ResumeLayout(false);
			this.panel24.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupLight04)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupLight03)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupLight02)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_PersLvupLight01)).EndInit();
			this.panel23.ResumeLayout(false);
			this.panel23.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pb_RcSpupSakuzu)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pb_RcSpupJyunbi)).EndInit();
			this.panelOuter.ResumeLayout(false);
			this.tabControl_PanelChenge.ResumeLayout(false);
			this.tabPageHOME.ResumeLayout(false);
			this.panel_Home.ResumeLayout(false);
			this.panel_Home.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox_chkNews)).EndInit();
			this.tabPage02.ResumeLayout(false);
			this.tabPageMOVIEseminar.ResumeLayout(false);
			this.tabPageMOVIElist.ResumeLayout(false);
			this.tabPageSEMINAR.ResumeLayout(false);
			this.tabPageUPDATE.ResumeLayout(false);
			this.tabPageCONFIG.ResumeLayout(false);
			this.tabPageNEWS.ResumeLayout(false);
			this.tabPageHISTORY.ResumeLayout(false);
			this.tabPageDOWNLOAD.ResumeLayout(false);
			this.tabPageINQUIRY.ResumeLayout(false);
			this.tabPageZENLALOR.ResumeLayout(false);
			this.tabPageOTHERS.ResumeLayout(false);
			this.tabPageOTHERS.PerformLayout();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox20)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pictureBox19)).EndInit();
			this.tabPagePRODUCTS.ResumeLayout(false);
			this.panel_Products.ResumeLayout(false);
			this.panel_Products.PerformLayout();
			this.tabPageSTUDY.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(this.PictureBox_Logo)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.PictureBox_BackArrow)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.PictureBox_Header)).EndInit();
			this.ResumeLayout(false);
			this.PerformLayout();

		}

		#endregion

		private System.Windows.Forms.Label Label_Menu;
		private System.Windows.Forms.Panel panel_Menu;
		private System.Windows.Forms.Button button_MoveSeminar;
		private System.Windows.Forms.Button button_HistoryOLD;
		private System.Windows.Forms.Button Button_PCintro;
		private System.Windows.Forms.Button Button_VerComp;
		private System.Windows.Forms.Button button_RC8Manual;
		private System.Windows.Forms.Button button_FAQ;
		private System.Windows.Forms.Button button_Work;
		private System.Windows.Forms.Button Button_Seminar;
		private System.Windows.Forms.Button Button_Kokyaku;
		private System.Windows.Forms.Button Button_SystemPlanOLD;
		private System.Windows.Forms.Button Button_InquiryOLD;
		private System.Windows.Forms.Button Button_ConfigOLD;
		private System.Windows.Forms.Label Label_SystemVer;
		private System.Windows.Forms.Button Button_Educate;
		private System.Windows.Forms.Button Button_KeyupOLD;
		private System.Windows.Forms.Button Button_Teian;
		private System.Windows.Forms.Button Button_DS;
		private System.Windows.Forms.Button Button_DownloadOLD;
		private System.Windows.Forms.Button Button_AutoupOLD;
		private System.Windows.Forms.Button Button_NewsOLD;
		private System.Windows.Forms.Panel panel_Autoup;
		private System.Windows.Forms.Button button_LibYoubou;
		private System.Windows.Forms.Label label_CSTELnew05;
		private System.Windows.Forms.Label label_CSTELnew04;
		private System.Windows.Forms.Label label_CSTELnew03;
		private System.Windows.Forms.Label label_CSTELnew02;
		private System.Windows.Forms.Label label_CSTELnew01;
		private System.Windows.Forms.Button button_umakudekinai;
		private System.Windows.Forms.LinkLabel linkLabelGMDL;
		private System.Windows.Forms.Label labelGM;
		private System.Windows.Forms.Button Button_SystemPlan;
		private System.Windows.Forms.Button Button_Download;
		private System.Windows.Forms.Button button_treeSurvey;
		private System.Windows.Forms.Label Label_LastUpdate;
		private System.Windows.Forms.LinkLabel linkLabel_riyoukiyaku;
		private System.Windows.Forms.Button button_AllChkOff;
		private System.Windows.Forms.Button button_AllChkOn;
		private System.Windows.Forms.Button button_DataUpdate;
		private System.Windows.Forms.RichTextBox richTextBox_Description;
		private System.Windows.Forms.ListView listView_Data;
		private System.Windows.Forms.ColumnHeader columnHeader1;
		private System.Windows.Forms.ColumnHeader columnHeader2;
		private System.Windows.Forms.ColumnHeader columnHeader3;
		private System.Windows.Forms.ColumnHeader columnHeader4;
		private System.Windows.Forms.Button button_DataChk;
		private System.Windows.Forms.Button Button_Keyup;
		private System.Windows.Forms.WebBrowser webBrowser_Analytics;
		private System.Windows.Forms.Panel panel_News;
		private System.Windows.Forms.Label label_morelink;
		private System.Windows.Forms.RadioButton radioButton_category05;
		private System.Windows.Forms.RadioButton radioButton_category04;
		private System.Windows.Forms.PictureBox pictureBox_newsbanner02;
		private System.Windows.Forms.Label label_new06;
		private System.Windows.Forms.Label label_new04;
		private System.Windows.Forms.Label label_new02;
		private System.Windows.Forms.Label label_new05;
		private System.Windows.Forms.Label label_new03;
		private System.Windows.Forms.Label label_new01;
		private System.Windows.Forms.RadioButton radioButton_category03;
		private System.Windows.Forms.RadioButton radioButton_category02;
		private System.Windows.Forms.RadioButton radioButton_category01;
		private System.Windows.Forms.RadioButton radioButton_categoryAll;
		private System.Windows.Forms.PictureBox pictureBox_newsImg06;
		private System.Windows.Forms.Label label_newsDate06;
		private System.Windows.Forms.Label label_newsTitle06;
		private System.Windows.Forms.PictureBox pictureBox_newsImg04;
		private System.Windows.Forms.Label label_newsDate04;
		private System.Windows.Forms.Label label_newsTitle04;
		private System.Windows.Forms.PictureBox pictureBox_newsImg02;
		private System.Windows.Forms.Label label_newsDate02;
		private System.Windows.Forms.Label label_newsTitle02;
		private System.Windows.Forms.PictureBox pictureBox_newsImg05;
		private System.Windows.Forms.Label label_newsDate05;
		private System.Windows.Forms.Label label_newsTitle05;
		private System.Windows.Forms.PictureBox pictureBox_newsImg03;
		private System.Windows.Forms.Label label_newsDate03;
		private System.Windows.Forms.Label label_newsTitle03;
		private System.Windows.Forms.PictureBox pictureBox_newsImg01;
		private System.Windows.Forms.Label label_newsDate01;
		private System.Windows.Forms.Label label_newsTitle01;
		private System.Windows.Forms.PictureBox pictureBox_newsbanner01;
		private System.Windows.Forms.Button Button_close;
		private System.Windows.Forms.Button Button_Minimum;
		private System.Windows.Forms.Panel panel_Config;
		private System.Windows.Forms.Label label_cofigSoftmsg;
		private System.Windows.Forms.Label label_smsg;
		private System.Windows.Forms.Label Label_SystemplanLink;
		private System.Windows.Forms.Label Label_Systemplan05;
		private System.Windows.Forms.Label label_config07;
		private System.Windows.Forms.Button button_Sysconfig;
		private System.Windows.Forms.Label label_config06;
		private System.Windows.Forms.Label label_config03;
		private System.Windows.Forms.Button button_Zenlalor;
		private System.Windows.Forms.Label label_Zenlalorinfo;
		private System.Windows.Forms.Label label_config02;
		private System.Windows.Forms.Button button_IDPW;
		private System.Windows.Forms.Label label_supportId;
		private System.Windows.Forms.Label label_config05;
		private System.Windows.Forms.Label label_companyName;
		private System.Windows.Forms.Label label_config04;
		private System.Windows.Forms.Label label_config01;
		private System.Windows.Forms.Panel panel_Inquiry;
		private System.Windows.Forms.Button button_midoricareer;
		private System.Windows.Forms.Button button_midorisyukatsu;
		private System.Windows.Forms.Label label256;
		private System.Windows.Forms.Label label257;
		private System.Windows.Forms.Button button_rikds;
		private System.Windows.Forms.Label label254;
		private System.Windows.Forms.Label label255;
		private System.Windows.Forms.Button button_RC10Manual;
		private System.Windows.Forms.Button button_RC9Manual;
		private System.Windows.Forms.Button button_RC8Manual2;
		private System.Windows.Forms.Button button_FAQ2;
		private System.Windows.Forms.Button button_Inquiry02list;
		private System.Windows.Forms.Button button_Inquiry03;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.Button button_Inquiry02;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		private System.Windows.Forms.Label label263;
		private System.Windows.Forms.Label label41;
		private System.Windows.Forms.Label label40;
		private System.Windows.Forms.Label label39;
		private System.Windows.Forms.Button button_Inquiry04;
		private System.Windows.Forms.Label label37;
		private System.Windows.Forms.Label label38;
		private System.Windows.Forms.Button button_Inquiry01;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Panel panel_Download;
		private System.Windows.Forms.WebBrowser webBrowser_Download;
		private System.Windows.Forms.Panel panel_Seminar;
		private System.Windows.Forms.Label label30;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.ComboBox comboBox_shiten;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Button button_SeminarWeb;
		private System.Windows.Forms.ListView listView_Seminar;
		private System.Windows.Forms.ColumnHeader columnHeader5;
		private System.Windows.Forms.ColumnHeader columnHeader6;
		private System.Windows.Forms.ColumnHeader columnHeader7;
		private System.Windows.Forms.Panel panel_DS;
		private System.Windows.Forms.Label label13;
		private System.Windows.Forms.PictureBox pictureBox2;
		private System.Windows.Forms.PictureBox pictureBox1;
		private System.Windows.Forms.Button button_DSweb;
		private System.Windows.Forms.Label label_DSlink02;
		private System.Windows.Forms.Label label_DSlink01;
		private System.Windows.Forms.Label label11;
		private System.Windows.Forms.Label label12;
		private System.Windows.Forms.Label label9;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.Panel panel_Educate;
		private System.Windows.Forms.Panel panel4;
		private System.Windows.Forms.PictureBox pictureBox11;
		private System.Windows.Forms.PictureBox pictureBox6;
		private System.Windows.Forms.Label label_EGLink;
		private System.Windows.Forms.Label label22;
		private System.Windows.Forms.Panel panel3;
		private System.Windows.Forms.PictureBox pictureBox15;
		private System.Windows.Forms.PictureBox pictureBox5;
		private System.Windows.Forms.Label label_EXjobLink;
		private System.Windows.Forms.Label label20;
		private System.Windows.Forms.Panel panel2;
		private System.Windows.Forms.PictureBox pictureBox4;
		private System.Windows.Forms.Label label_EXkouzaLink;
		private System.Windows.Forms.Label label18;
		private System.Windows.Forms.Panel panel1;
		private System.Windows.Forms.PictureBox pictureBox3;
		private System.Windows.Forms.Label label_CADopeLink;
		private System.Windows.Forms.Label label15;
		private System.Windows.Forms.Label label14;
		private System.Windows.Forms.Panel panel_Teian;
		private System.Windows.Forms.Panel panel6;
		private System.Windows.Forms.PictureBox pictureBox17;
		private System.Windows.Forms.PictureBox pictureBox7;
		private System.Windows.Forms.Label label_IPLink;
		private System.Windows.Forms.Label label17;
		private System.Windows.Forms.Panel panel7;
		private System.Windows.Forms.PictureBox pictureBox18;
		private System.Windows.Forms.PictureBox pictureBox8;
		private System.Windows.Forms.Label label_EPLink;
		private System.Windows.Forms.Label label21;
		private System.Windows.Forms.Panel panel8;
		private System.Windows.Forms.PictureBox pictureBox16;
		private System.Windows.Forms.PictureBox pictureBox9;
		private System.Windows.Forms.Label label_GPLink;
		private System.Windows.Forms.Label label24;
		private System.Windows.Forms.Panel panel9;
		private System.Windows.Forms.PictureBox pictureBox10;
		private System.Windows.Forms.Label label_saiteLink;
		private System.Windows.Forms.Label label26;
		private System.Windows.Forms.Label label27;
		private System.Windows.Forms.Panel panel_Kokyaku;
		private System.Windows.Forms.Panel panel11;
		private System.Windows.Forms.PictureBox pictureBox12;
		private System.Windows.Forms.Label label_hikari;
		private System.Windows.Forms.Label label31;
		private System.Windows.Forms.Panel panel13;
		private System.Windows.Forms.PictureBox pictureBox13;
		private System.Windows.Forms.PictureBox pictureBox14;
		private System.Windows.Forms.Label label_KokyakuLink;
		private System.Windows.Forms.Label label35;
		private System.Windows.Forms.Label label36;
		private System.Windows.Forms.Panel panel_Zenlalor;
		private System.Windows.Forms.Label label_sysinfo02;
		private System.Windows.Forms.Label label_sysinfo01;
		private System.Windows.Forms.Button button_toiawase;
		private System.Windows.Forms.Label label33;
		private System.Windows.Forms.Label label34;
		private System.Windows.Forms.Label label29;
		private System.Windows.Forms.Label label32;
		private System.Windows.Forms.Label label25;
		private System.Windows.Forms.Label label28;
		private System.Windows.Forms.Label label19;
		private System.Windows.Forms.Label Label_Systemplan02;
		private System.Windows.Forms.Label Label_Systemplan04;
		private System.Windows.Forms.Button button_Systemplanrikcad;
		private System.Windows.Forms.Label label16;
		private System.Windows.Forms.Label Label_Systemplan01;
		private System.Windows.Forms.Label label23;
		private System.Windows.Forms.Panel panel_PurchaseHistory;
		private System.Windows.Forms.TabControl tabControlHistory;
		private System.Windows.Forms.TabPage tabPage1;
		private System.Windows.Forms.LinkLabel linkLabel_PresenInstallManualLink;
		private System.Windows.Forms.Label label261;
		private System.Windows.Forms.Label label_PresenDlnote;
		private System.Windows.Forms.Button button_PresenInstDL;
		private System.Windows.Forms.ListView listViewPRESEN;
		private System.Windows.Forms.ColumnHeader columnHeader8;
		private System.Windows.Forms.ColumnHeader columnHeader11;
		private System.Windows.Forms.ColumnHeader columnHeader14;
		private System.Windows.Forms.Label label46;
		private System.Windows.Forms.ListView listViewVIEWSTYLE;
		private System.Windows.Forms.ColumnHeader columnHeader13;
		private System.Windows.Forms.ColumnHeader columnHeader17;
		private System.Windows.Forms.ColumnHeader columnHeader18;
		private System.Windows.Forms.Label label44;
		private System.Windows.Forms.Label label42;
		private System.Windows.Forms.Label label43;
		private System.Windows.Forms.ListView listViewBELRETO;
		private System.Windows.Forms.ColumnHeader columnHeader15;
		private System.Windows.Forms.ColumnHeader columnHeader9;
		private System.Windows.Forms.ColumnHeader columnHeader10;
		private System.Windows.Forms.ColumnHeader columnHeader12;
		private System.Windows.Forms.ListView listViewOtherProdcts;
		private System.Windows.Forms.ColumnHeader columnHeader23;
		private System.Windows.Forms.ColumnHeader columnHeader24;
		private System.Windows.Forms.ColumnHeader columnHeader25;
		private System.Windows.Forms.ColumnHeader columnHeader26;
		private System.Windows.Forms.TabPage tabPage3;
		private System.Windows.Forms.Panel panel33;
		private System.Windows.Forms.Label label208;
		private System.Windows.Forms.TextBox textBox_irdCR07;
		private System.Windows.Forms.TextBox textBox_irdCR06;
		private System.Windows.Forms.TextBox textBox_irdCR05;
		private System.Windows.Forms.TextBox textBox_irdCR04;
		private System.Windows.Forms.TextBox textBox_irdCR03;
		private System.Windows.Forms.TextBox textBox_irdCR02;
		private System.Windows.Forms.TextBox textBox_irdCR01;
		private System.Windows.Forms.Label label224;
		private System.Windows.Forms.Label label225;
		private System.Windows.Forms.Label label226;
		private System.Windows.Forms.Label label227;
		private System.Windows.Forms.Button button_irdDL07;
		private System.Windows.Forms.Label label_knyu07;
		private System.Windows.Forms.Label label_irdName07;
		private System.Windows.Forms.Button button_irdDL06;
		private System.Windows.Forms.Label label_knyu06;
		private System.Windows.Forms.Label label_irdName06;
		private System.Windows.Forms.Button button_irdDL05;
		private System.Windows.Forms.Label label_knyu05;
		private System.Windows.Forms.Label label_irdName05;
		private System.Windows.Forms.Button button_irdDL04;
		private System.Windows.Forms.Label label_knyu04;
		private System.Windows.Forms.Label label_irdName04;
		private System.Windows.Forms.Button button_irdDL03;
		private System.Windows.Forms.Label label_knyu03;
		private System.Windows.Forms.Label label_irdName03;
		private System.Windows.Forms.Button button_irdDL02;
		private System.Windows.Forms.Button button_irdDL01;
		private System.Windows.Forms.Label label_knyu02;
		private System.Windows.Forms.Label label_knyu01;
		private System.Windows.Forms.Label label_irdName02;
		private System.Windows.Forms.Label label_irdName01;
		private System.Windows.Forms.Label label240;
		private System.Windows.Forms.TabPage tabPage2;
		private System.Windows.Forms.ListView listViewKousyu02;
		private System.Windows.Forms.ColumnHeader columnHeader27;
		private System.Windows.Forms.ColumnHeader columnHeader28;
		private System.Windows.Forms.ColumnHeader columnHeader29;
		private System.Windows.Forms.Label label47;
		private System.Windows.Forms.ListView listViewKousyu01;
		private System.Windows.Forms.ColumnHeader columnHeader19;
		private System.Windows.Forms.ColumnHeader columnHeader16;
		private System.Windows.Forms.ColumnHeader columnHeader20;
		private System.Windows.Forms.ColumnHeader columnHeader21;
		private System.Windows.Forms.ColumnHeader columnHeader22;
		private System.Windows.Forms.Label label45;
		private System.Windows.Forms.Panel panel_MovieSeminar;
		private System.Windows.Forms.Panel panel_MovieLineup;
		private System.Windows.Forms.LinkLabel linkLabel_BusiLearn_Movie;
		private System.Windows.Forms.Button button_BusiLearn_Moushikomi;
		private System.Windows.Forms.Button button_BusiLearn_Toiawase;
		private System.Windows.Forms.Label label262;
		private System.Windows.Forms.Button button_WhatPresemi;
		private System.Windows.Forms.Button button_ToPresemiWEB;
		private System.Windows.Forms.Label label260;
		private System.Windows.Forms.Button button_rikcadkentei;
		private System.Windows.Forms.Label label259;
		private System.Windows.Forms.Panel panel43;
		private System.Windows.Forms.Label label253;
		private System.Windows.Forms.Button btPracticeDL_SakuzuUp59;
		private System.Windows.Forms.Button btPracticeDL_SakuzuUp;
		private System.Windows.Forms.Button btManualDL_SakuzuUp;
		private System.Windows.Forms.Label label241;
		private System.Windows.Forms.Label label242;
		private System.Windows.Forms.Label label243;
		private System.Windows.Forms.PictureBox pictureBox42;
		private System.Windows.Forms.Panel panel42;
		private System.Windows.Forms.Label label252;
		private System.Windows.Forms.Button btPracticeDL_Tatemono59;
		private System.Windows.Forms.Button btPracticeDL_Tatemono;
		private System.Windows.Forms.Button btManualDL_Tatemono;
		private System.Windows.Forms.Label label237;
		private System.Windows.Forms.Label label238;
		private System.Windows.Forms.Label label239;
		private System.Windows.Forms.PictureBox pictureBox41;
		private System.Windows.Forms.Panel panel41;
		private System.Windows.Forms.Label label251;
		private System.Windows.Forms.PictureBox pictureBox34;
		private System.Windows.Forms.Button btPracticeDL_Retouch;
		private System.Windows.Forms.Button btManualDL_Retouch;
		private System.Windows.Forms.Label label234;
		private System.Windows.Forms.Label label235;
		private System.Windows.Forms.Label label236;
		private System.Windows.Forms.Panel panel40;
		private System.Windows.Forms.Label label250;
		private System.Windows.Forms.Button btPracticeDL_Ligthting79;
		private System.Windows.Forms.Button btPracticeDL_Ligthting;
		private System.Windows.Forms.Button btManualDL_Ligthting;
		private System.Windows.Forms.Label label231;
		private System.Windows.Forms.Label label232;
		private System.Windows.Forms.Label label233;
		private System.Windows.Forms.PictureBox pictureBox39;
		private System.Windows.Forms.Panel panel39;
		private System.Windows.Forms.Label label249;
		private System.Windows.Forms.Button btPracticeDL_PersLvup59;
		private System.Windows.Forms.PictureBox pictureBox40;
		private System.Windows.Forms.Button btPracticeDL_PersLvup;
		private System.Windows.Forms.Button btManualDL_PersLvup;
		private System.Windows.Forms.Label label228;
		private System.Windows.Forms.Label label229;
		private System.Windows.Forms.Label label230;
		private System.Windows.Forms.Panel panel38;
		private System.Windows.Forms.Label label248;
		private System.Windows.Forms.Button btPracticeDL_Morf79;
		private System.Windows.Forms.PictureBox pictureBox43;
		private System.Windows.Forms.Button btPracticeDL_Morf;
		private System.Windows.Forms.Button btManualDL_Morf;
		private System.Windows.Forms.Label label221;
		private System.Windows.Forms.Label label222;
		private System.Windows.Forms.Label label223;
		private System.Windows.Forms.Panel panel37;
		private System.Windows.Forms.Label label247;
		private System.Windows.Forms.Button btPracticeDL_SakuzuHiroidashi79;
		private System.Windows.Forms.Button btPracticeDL_SakuzuHiroidashi;
		private System.Windows.Forms.Button btManualDL_SakuzuHiroidashi;
		private System.Windows.Forms.Label label218;
		private System.Windows.Forms.Label label219;
		private System.Windows.Forms.Label label220;
		private System.Windows.Forms.PictureBox pictureBox36;
		private System.Windows.Forms.Panel panel36;
		private System.Windows.Forms.Label label246;
		private System.Windows.Forms.Button btPracticeDL_Rendering79;
		private System.Windows.Forms.PictureBox pictureBox37;
		private System.Windows.Forms.Button btPracticeDL_Rendering;
		private System.Windows.Forms.Button btManualDL_Rendering;
		private System.Windows.Forms.Label label215;
		private System.Windows.Forms.Label label216;
		private System.Windows.Forms.Label label217;
		private System.Windows.Forms.Panel panel35;
		private System.Windows.Forms.Label label245;
		private System.Windows.Forms.Button btPracticeDL_SyashinGousei59;
		private System.Windows.Forms.PictureBox pictureBox35;
		private System.Windows.Forms.Button btPracticeDL_SyashinGousei;
		private System.Windows.Forms.Button btManualDL_SyashinGousei;
		private System.Windows.Forms.Label label212;
		private System.Windows.Forms.Label label213;
		private System.Windows.Forms.Label label214;
		private System.Windows.Forms.Panel panel34;
		private System.Windows.Forms.Label label244;
		private System.Windows.Forms.Button btPracticeDL_PresenView59;
		private System.Windows.Forms.Button btPracticeDL_PresenView;
		private System.Windows.Forms.Button btManualDL_PresenView;
		private System.Windows.Forms.Label label209;
		private System.Windows.Forms.Label label210;
		private System.Windows.Forms.Label label211;
		private System.Windows.Forms.PictureBox pictureBox33;
		private System.Windows.Forms.Button button_OnlineKousyuMoushikomi;
		private System.Windows.Forms.Label label207;
		private System.Windows.Forms.Button button_lesn1mv04;
		private System.Windows.Forms.Button button_lesn1mv02;
		private System.Windows.Forms.Button button_lesn1mv01;
		private System.Windows.Forms.Button button_lesn1mv03;
		private System.Windows.Forms.Label label206;
		private System.Windows.Forms.PictureBox pictureBox32;
		private System.Windows.Forms.Label label205;
		private System.Windows.Forms.Button button1;
		private System.Windows.Forms.Label label198;
		private System.Windows.Forms.PictureBox pictureBox29;
		private System.Windows.Forms.Label label158;
		private System.Windows.Forms.PictureBox pictureBox28;
		private System.Windows.Forms.PictureBox pictureBox27;
		private System.Windows.Forms.Label label161;
		private System.Windows.Forms.PictureBox pictureBox26;
		private System.Windows.Forms.Button button_semiFukuoka;
		private System.Windows.Forms.Label label172;
		private System.Windows.Forms.Button button_semiHiroshima;
		private System.Windows.Forms.Label label159;
		private System.Windows.Forms.Button button_semiOsaka;
		private System.Windows.Forms.Button button_semiSendai;
		private System.Windows.Forms.Button button_semiNagoya;
		private System.Windows.Forms.Button button_semiTokyo;
		private System.Windows.Forms.Label label57;
		private System.Windows.Forms.Panel panel12;
		private System.Windows.Forms.PictureBox pictureBox25;
		private System.Windows.Forms.PictureBox pictureBox24;
		private System.Windows.Forms.Label label53;
		private System.Windows.Forms.Label label50;
		private System.Windows.Forms.Panel panel10;
		private System.Windows.Forms.PictureBox pictureBox22;
		private System.Windows.Forms.PictureBox pictureBox23;
		private System.Windows.Forms.Panel panel5;
		private System.Windows.Forms.PictureBox pictureBox21;
		private System.Windows.Forms.Label label49;
		private System.Windows.Forms.Label label48;
		private System.Windows.Forms.Label label56;
		private System.Windows.Forms.Label label55;
		private System.Windows.Forms.Label label54;
		private System.Windows.Forms.Label label51;
		private System.Windows.Forms.Label label52;
		private System.Windows.Forms.Panel panel22;
		private System.Windows.Forms.Button btnMovie_PBkousyu;
		private System.Windows.Forms.Label label82;
		private System.Windows.Forms.Label label83;
		private System.Windows.Forms.Label label84;
		private System.Windows.Forms.PictureBox pictureBox_PBkousyu;
		private System.Windows.Forms.Panel panel21;
		private System.Windows.Forms.Button btnMovie_VSkousyu;
		private System.Windows.Forms.Label label79;
		private System.Windows.Forms.Label label80;
		private System.Windows.Forms.Label label81;
		private System.Windows.Forms.PictureBox pictureBox_VSkousyu;
		private System.Windows.Forms.Panel panel20;
		private System.Windows.Forms.Button btnMovie_RCphotgousei;
		private System.Windows.Forms.Label label76;
		private System.Windows.Forms.Label label77;
		private System.Windows.Forms.Label label78;
		private System.Windows.Forms.PictureBox pictureBox_RCphotgousei;
		private System.Windows.Forms.Panel panel19;
		private System.Windows.Forms.Button btnMovie_Tatemonokousyu;
		private System.Windows.Forms.Label label73;
		private System.Windows.Forms.Label label74;
		private System.Windows.Forms.Label label75;
		private System.Windows.Forms.PictureBox pictureBox_Tatemonokousyu;
		private System.Windows.Forms.Panel panel18;
		private System.Windows.Forms.Button btnMovie_RCcm4D;
		private System.Windows.Forms.Label label70;
		private System.Windows.Forms.Label label71;
		private System.Windows.Forms.Label label72;
		private System.Windows.Forms.PictureBox pictureBox_RCcm4D;
		private System.Windows.Forms.Panel panel16;
		private System.Windows.Forms.Button btnMovie_ParsLvupLT;
		private System.Windows.Forms.Label label64;
		private System.Windows.Forms.Label label65;
		private System.Windows.Forms.Label label66;
		private System.Windows.Forms.PictureBox pictureBox_ParsLvupLT;
		private System.Windows.Forms.Panel panel32;
		private System.Windows.Forms.Button btnMorfPracticDL;
		private System.Windows.Forms.Label label202;
		private System.Windows.Forms.Button btnMorfManualDL;
		private System.Windows.Forms.Label label203;
		private System.Windows.Forms.Label label204;
		private System.Windows.Forms.PictureBox pictureBox31;
		private System.Windows.Forms.Panel panel14;
		private System.Windows.Forms.Button btnMovie_RCSpUp;
		private System.Windows.Forms.Label label60;
		private System.Windows.Forms.Label label59;
		private System.Windows.Forms.Label label58;
		private System.Windows.Forms.PictureBox pictureBox_RCSpUp;
		private System.Windows.Forms.Panel panel17;
		private System.Windows.Forms.Button btnMovie_ParsLvupRt;
		private System.Windows.Forms.Label label67;
		private System.Windows.Forms.Label label68;
		private System.Windows.Forms.Label label69;
		private System.Windows.Forms.PictureBox pictureBox_ParsLvupRt;
		private System.Windows.Forms.Panel panel15;
		private System.Windows.Forms.Button btnMovie_ParsLvupRC;
		private System.Windows.Forms.Label label61;
		private System.Windows.Forms.Label label62;
		private System.Windows.Forms.Label label63;
		private System.Windows.Forms.PictureBox pictureBox_ParsLvupRC;
		private System.Windows.Forms.Panel panel31;
		private System.Windows.Forms.Button btnBenriPracticeDL;
		private System.Windows.Forms.Button btnBenriManualDL;
		private System.Windows.Forms.Label label199;
		private System.Windows.Forms.Label label200;
		private System.Windows.Forms.Label label201;
		private System.Windows.Forms.PictureBox pictureBox30;
		private System.Windows.Forms.Label label258;
		private System.Windows.Forms.Panel panel_MovieList;
		private System.Windows.Forms.Panel panel30;
		private System.Windows.Forms.Label label195;
		private System.Windows.Forms.Label label196;
		private System.Windows.Forms.Label label197;
		private System.Windows.Forms.PictureBox pb_PersLvupBELRETO06;
		private System.Windows.Forms.Label label189;
		private System.Windows.Forms.Label label190;
		private System.Windows.Forms.Label label191;
		private System.Windows.Forms.PictureBox pb_PersLvupBELRETO05;
		private System.Windows.Forms.Label label192;
		private System.Windows.Forms.Label label193;
		private System.Windows.Forms.Label label194;
		private System.Windows.Forms.PictureBox pb_PersLvupBELRETO04;
		private System.Windows.Forms.Button btPersLvupBELRETO_PracticeDL;
		private System.Windows.Forms.Label label171;
		private System.Windows.Forms.Label label173;
		private System.Windows.Forms.Label label174;
		private System.Windows.Forms.PictureBox pb_PersLvupBELRETO03;
		private System.Windows.Forms.Label label182;
		private System.Windows.Forms.Label label183;
		private System.Windows.Forms.Label label184;
		private System.Windows.Forms.PictureBox pb_PersLvupBELRETO02;
		private System.Windows.Forms.Label label185;
		private System.Windows.Forms.Button btPersLvupBELRETO_ManualDL;
		private System.Windows.Forms.Label label186;
		private System.Windows.Forms.Label label187;
		private System.Windows.Forms.Label label188;
		private System.Windows.Forms.PictureBox pb_PersLvupBELRETO01;
		private System.Windows.Forms.Panel panel29;
		private System.Windows.Forms.Button btPresen_PracticeDL;
		private System.Windows.Forms.Label label175;
		private System.Windows.Forms.Label label176;
		private System.Windows.Forms.Label label177;
		private System.Windows.Forms.PictureBox pb_Presen02;
		private System.Windows.Forms.Label label178;
		private System.Windows.Forms.Button btPresen_ManualDL;
		private System.Windows.Forms.Label label179;
		private System.Windows.Forms.Label label180;
		private System.Windows.Forms.Label label181;
		private System.Windows.Forms.PictureBox pb_Presen01;
		private System.Windows.Forms.Panel panel27;
		private System.Windows.Forms.Button btPersLvupRetouch_PracticeDL;
		private System.Windows.Forms.Label label160;
		private System.Windows.Forms.Label label162;
		private System.Windows.Forms.Label label163;
		private System.Windows.Forms.PictureBox pb_PersLvupRetouch03;
		private System.Windows.Forms.Label label164;
		private System.Windows.Forms.Label label165;
		private System.Windows.Forms.Label label166;
		private System.Windows.Forms.PictureBox pb_PersLvupRetouch02;
		private System.Windows.Forms.Label label167;
		private System.Windows.Forms.Button btPersLvupRetouch_ManualDL;
		private System.Windows.Forms.Label label168;
		private System.Windows.Forms.Label label169;
		private System.Windows.Forms.Label label170;
		private System.Windows.Forms.PictureBox pb_PersLvupRetouch01;
		private System.Windows.Forms.PictureBox pictureBox47;
		private System.Windows.Forms.Panel panel28;
		private System.Windows.Forms.Button btViewSTYLE_PracticelDL;
		private System.Windows.Forms.Label label138;
		private System.Windows.Forms.Label label139;
		private System.Windows.Forms.Label label140;
		private System.Windows.Forms.PictureBox pb_ViewSTYLE03;
		private System.Windows.Forms.Label label141;
		private System.Windows.Forms.Label label142;
		private System.Windows.Forms.Label label143;
		private System.Windows.Forms.PictureBox pb_ViewSTYLE02;
		private System.Windows.Forms.Label label144;
		private System.Windows.Forms.Button btViewSTYLE_ManualDL;
		private System.Windows.Forms.Label label145;
		private System.Windows.Forms.Label label146;
		private System.Windows.Forms.Label label157;
		private System.Windows.Forms.PictureBox pb_ViewSTYLE01;
		private System.Windows.Forms.Panel panelphot;
		private System.Windows.Forms.Button btPhotGousei_PracticelDL;
		private System.Windows.Forms.Label label147;
		private System.Windows.Forms.Label label148;
		private System.Windows.Forms.Label label149;
		private System.Windows.Forms.PictureBox pb_PhotGousei03Ouyou;
		private System.Windows.Forms.Label label150;
		private System.Windows.Forms.Label label151;
		private System.Windows.Forms.Label label152;
		private System.Windows.Forms.PictureBox pb_PhotGousei02Ashi;
		private System.Windows.Forms.Label label153;
		private System.Windows.Forms.Button btPhotGousei_ManualDL;
		private System.Windows.Forms.Label label154;
		private System.Windows.Forms.Label label155;
		private System.Windows.Forms.Label label156;
		private System.Windows.Forms.PictureBox pb_PhotGousei01Kihon;
		private System.Windows.Forms.Panel panel26;
		private System.Windows.Forms.Button btTatemono_PracticelDL;
		private System.Windows.Forms.Label label135;
		private System.Windows.Forms.Label label136;
		private System.Windows.Forms.Label label137;
		private System.Windows.Forms.PictureBox pb_TatemonoToi04;
		private System.Windows.Forms.Label label119;
		private System.Windows.Forms.Label label133;
		private System.Windows.Forms.Label label134;
		private System.Windows.Forms.PictureBox pb_TatemonoToi03;
		private System.Windows.Forms.Label label120;
		private System.Windows.Forms.Label label121;
		private System.Windows.Forms.Label label122;
		private System.Windows.Forms.PictureBox pb_TatemonoToi0102;
		private System.Windows.Forms.Label label123;
		private System.Windows.Forms.Label label124;
		private System.Windows.Forms.Label label125;
		private System.Windows.Forms.PictureBox pb_TatemonoBase03;
		private System.Windows.Forms.Label label126;
		private System.Windows.Forms.Label label127;
		private System.Windows.Forms.Label label128;
		private System.Windows.Forms.PictureBox pb_TatemonoBase02;
		private System.Windows.Forms.Label label129;
		private System.Windows.Forms.Button btTatemono_ManualDL;
		private System.Windows.Forms.Label label130;
		private System.Windows.Forms.Label label131;
		private System.Windows.Forms.Label label132;
		private System.Windows.Forms.PictureBox pb_TatemonoBase01;
		private System.Windows.Forms.Panel panel25;
		private System.Windows.Forms.Button btRendering_PracticelDL;
		private System.Windows.Forms.Label label118;
		private System.Windows.Forms.Label label105;
		private System.Windows.Forms.Label label106;
		private System.Windows.Forms.Label label107;
		private System.Windows.Forms.PictureBox pb_Rendering04;
		private System.Windows.Forms.Label label108;
		private System.Windows.Forms.Label label109;
		private System.Windows.Forms.Label label110;
		private System.Windows.Forms.PictureBox pb_Rendering03;
		private System.Windows.Forms.Label label111;
		private System.Windows.Forms.Label label112;
		private System.Windows.Forms.Label label113;
		private System.Windows.Forms.PictureBox pb_Rendering02;
		private System.Windows.Forms.Label label114;
		private System.Windows.Forms.Button btRendering_ManualDL;
		private System.Windows.Forms.Label label115;
		private System.Windows.Forms.Label label116;
		private System.Windows.Forms.Label label117;
		private System.Windows.Forms.PictureBox pb_Rendering01;
		private System.Windows.Forms.Panel panel24;
		private System.Windows.Forms.Button btPersLvupLight_PracticelDL;
		private System.Windows.Forms.Label label102;
		private System.Windows.Forms.Label label103;
		private System.Windows.Forms.Label label104;
		private System.Windows.Forms.PictureBox pb_PersLvupLight04;
		private System.Windows.Forms.Label label99;
		private System.Windows.Forms.Label label100;
		private System.Windows.Forms.Label label101;
		private System.Windows.Forms.PictureBox pb_PersLvupLight03;
		private System.Windows.Forms.Label label92;
		private System.Windows.Forms.Label label93;
		private System.Windows.Forms.Label label94;
		private System.Windows.Forms.PictureBox pb_PersLvupLight02;
		private System.Windows.Forms.Label label95;
		private System.Windows.Forms.Button btPersLvupLight_ManualDL;
		private System.Windows.Forms.Label label96;
		private System.Windows.Forms.Label label97;
		private System.Windows.Forms.Label label98;
		private System.Windows.Forms.PictureBox pb_PersLvupLight01;
		private System.Windows.Forms.Panel panel23;
		private System.Windows.Forms.Label label89;
		private System.Windows.Forms.Label label90;
		private System.Windows.Forms.Label label91;
		private System.Windows.Forms.PictureBox pb_RcSpupSakuzu;
		private System.Windows.Forms.Label label88;
		private System.Windows.Forms.Button btRcSpup_ManualDL;
		private System.Windows.Forms.Label label85;
		private System.Windows.Forms.Label label86;
		private System.Windows.Forms.Label label87;
		private System.Windows.Forms.PictureBox pb_RcSpupJyunbi;
		private System.Windows.Forms.Panel panelOuter;
		private System.Windows.Forms.TabControl tabControl_PanelChenge;
		private System.Windows.Forms.TabPage tabPageHOME;
		private System.Windows.Forms.Panel panel_Home;
		private System.Windows.Forms.Label label_kousyuzan;
		private System.Windows.Forms.PictureBox pictureBox_chkNews;
		private System.Windows.Forms.Button Button_Config;
		private System.Windows.Forms.Label label_Sver;
		private System.Windows.Forms.Button button_products;
		private System.Windows.Forms.Button button_History;
		private System.Windows.Forms.Button Button_Inquiry;
		private System.Windows.Forms.Button button_Study;
		private System.Windows.Forms.Button Button_News;
		private System.Windows.Forms.Button Button_Autoup;
		private System.Windows.Forms.TabPage tabPage02;
		private System.Windows.Forms.TabPage tabPageMOVIEseminar;
		private System.Windows.Forms.TabPage tabPageMOVIElist;
		private System.Windows.Forms.TabPage tabPageSEMINAR;
		private System.Windows.Forms.TabPage tabPageUPDATE;
		private System.Windows.Forms.TabPage tabPageCONFIG;
		private System.Windows.Forms.TabPage tabPageNEWS;
		private System.Windows.Forms.TabPage tabPageHISTORY;
		private System.Windows.Forms.TabPage tabPageDOWNLOAD;
		private System.Windows.Forms.TabPage tabPageINQUIRY;
		private System.Windows.Forms.TabPage tabPageZENLALOR;
		private System.Windows.Forms.TabPage tabPageOTHERS;
		private System.Windows.Forms.PictureBox pictureBox20;
		private System.Windows.Forms.PictureBox pictureBox19;
		private System.Windows.Forms.TabPage tabPagePRODUCTS;
		private System.Windows.Forms.Panel panel_Products;
		private System.Windows.Forms.TabPage tabPageSTUDY;
		private System.Windows.Forms.Panel panel_study;
		private System.Windows.Forms.Button button_menumini;
		private System.Windows.Forms.PictureBox PictureBox_Logo;
		private System.Windows.Forms.Button button_Newsmini;
		private System.Windows.Forms.Button button_menumini_2;
		private System.Windows.Forms.Button button_Configmini;
		private System.Windows.Forms.PictureBox PictureBox_BackArrow;
		private System.Windows.Forms.PictureBox PictureBox_Header;
		private System.Windows.Forms.Label label_testmode;
		private System.Windows.Forms.Button button_RC11InstDL;
		private System.Windows.Forms.Button button_RC11Manual;
	}
}

namespace PelbeZo
{
    using System.ComponentModel;
    using System.Drawing;
    using System.Resources;
    using System.Windows.Forms;

    public partial class FormMain : Form
    {
        /// <summary>
        /// Required method for the Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponentPart8()
        {
            var resources = new ComponentResourceManager(typeof(FormMain));

            this.label180.TabIndex = 17;
            this.label180.Text = "①プレゼンボード　基本操作";

            this.label181.AutoSize = true;
            this.label181.Font = new Font("メイリオ", 13.8F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            this.label181.ForeColor = Color.Black;
            this.label181.Location = new Point(32, 17);
            this.label181.Name = "label181";
            this.label181.Size = new Size(297, 28);
            this.label181.TabIndex = 16;
            this.label181.Text = "プレゼンボード講習［基本操作］";

            //// 
            //// pb_Presen01
            //// 
            this.pb_Presen01.BackColor = Color.White;
            this.pb_Presen01.Cursor = Cursors.Hand;
            this.pb_Presen01.Image = (Image)resources.GetObject("pb_Presen01.Image");
            this.pb_Presen01.Location = new Point(38, 116);
            this.pb_Presen01.Name = "pb_Presen01";
            this.pb_Presen01.Size = new Size(232, 148);
            this.pb_Presen01.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_Presen01.TabIndex = NewIconDays;
            this.pb_Presen01.TabStop = false;
            this.pb_Presen01.Click += new System.EventHandler(this.pb_Click);

            //// 
            //// panel27
            //// 
            this.panel27.BackColor = Color.Lavender;
            this.panel27.BorderStyle = BorderStyle.FixedSingle;
            this.panel27.Controls.Add(this.btPersLvupRetouch_PracticeDL);
            this.panel27.Controls.Add(this.label160);
            this.panel27.Controls.Add(this.label162);
            this.panel27.Controls.Add(this.label163);
            this.panel27.Controls.Add(this.pb_PersLvupRetouch03);
            this.panel27.Controls.Add(this.label164);
            this.panel27.Controls.Add(this.label165);
            this.panel27.Controls.Add(this.label166);
            this.panel27.Controls.Add(this.pb_PersLvupRetouch02);
            this.panel27.Controls.Add(this.label167);
            this.panel27.Controls.Add(this.btPersLvupRetouch_ManualDL);
            this.panel27.Controls.Add(this.label168);
            this.panel27.Controls.Add(this.label169);
            this.panel27.Controls.Add(this.label170);
            this.panel27.Controls.Add(this.pb_PersLvupRetouch01);
            this.panel27.Location = new Point(69, 2687);
            this.panel27.Name = "panel27";
            this.panel27.Size = new Size(927, 667);
            this.panel27.TabIndex = 28;
            
            this.btPersLvupRetouch_PracticeDL.BackColor = Color.Maroon;
            this.btPersLvupRetouch_PracticeDL.FlatStyle = FlatStyle.Flat;
            this.btPersLvupRetouch_PracticeDL.ForeColor = Color.White;
            this.btPersLvupRetouch_PracticeDL.Location = new Point(324, 60);
            this.btPersLvupRetouch_PracticeDL.Name = "btPersLvupRetouch_PracticeDL";
            this.btPersLvupRetouch_PracticeDL.Size = new Size(230, 39);
            this.btPersLvupRetouch_PracticeDL.TabIndex = 40;
            this.btPersLvupRetouch_PracticeDL.Text = "練習データダウンロード";
            this.btPersLvupRetouch_PracticeDL.UseVisualStyleBackColor = false;
            this.btPersLvupRetouch_PracticeDL.Click += new System.EventHandler(this.btPracticeDL_Click);

            this.label160.AutoSize = true;
            this.label160.Location = new Point(303, 498);
            this.label160.Name = "label160";
            this.label160.Size = new Size(307, 18);
            this.label160.TabIndex = 29;
            this.label160.Text = "内容 : RIKCADで利用できるオリジナルテクスチャ作成";

            this.label162.AutoSize = true;
            this.label162.Location = new Point(303, 546);
            this.label162.Name = "label162";
            this.label162.Size = new Size(182, 54);
            this.label162.TabIndex = 28;
            this.label162.Text = "マニュアル　P　16　～　P　18\r\n練習データ　なし\r\n再生時間：10分　30秒";

            this.label163.AutoSize = true;
            this.label163.Location = new Point(303, 471);
            this.label163.Name = "label163";
            this.label163.Size = new Size(219, 18);
            this.label163.TabIndex = 27;
            this.label163.Text = "③パースレベルアップ講習レタッチ編3";

            //// 
            //// pb_PersLvupRetouch03
            //// 
            this.pb_PersLvupRetouch03.BackColor = Color.White;
            this.pb_PersLvupRetouch03.Cursor = Cursors.Hand;
            this.pb_PersLvupRetouch03.Image = (Image)resources.GetObject("pb_PersLvupRetouch03.Image");
            this.pb_PersLvupRetouch03.Location = new Point(39, 469);
            this.pb_PersLvupRetouch03.Name = "pb_PersLvupRetouch03";
            this.pb_PersLvupRetouch03.Size = new Size(232, 148);
            this.pb_PersLvupRetouch03.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PersLvupRetouch03.TabIndex = 26;
            this.pb_PersLvupRetouch03.TabStop = false;
            this.pb_PersLvupRetouch03.Click += new System.EventHandler(this.pb_Click);

            this.label164.AutoSize = true;
            this.label164.Location = new Point(302, 326);
            this.label164.Name = "label164";
            this.label164.Size = new Size(484, 18);
            this.label164.TabIndex = 25;// レタッチ　プラスαの演出、ピクチャスタンプの使い方～オリジナルスタンプ作成
            this.label164.Text = "内容 : レタッチ　プラスαの演出、ピクチャスタンプの使い方～オリジナルスタンプ作成";

            this.label165.AutoSize = true;
            this.label165.Location = new Point(302, 371);
            this.label165.Name = "label165";
            this.label165.Size = new Size(406, 54);
            this.label165.TabIndex = 24;
            this.label165.Text = "マニュアル　P　7　～　P　12\r\n練習データ　07_ピクチャスタンプ.jpg、10_スタンプの切り取り拡大.jpg\r\n再生時間：15分";

            this.label166.AutoSize = true;
            this.label166.Location = new Point(302, 296);
            this.label166.Name = "label166";
            this.label166.Size = new Size(219, 18);
            this.label166.TabIndex = 23;
            this.label166.Text = "②パースレベルアップ講習レタッチ編2";

            //// 
            //// pb_PersLvupRetouch02
            //// 
            this.pb_PersLvupRetouch02.BackColor = Color.White;
            this.pb_PersLvupRetouch02.Cursor = Cursors.Hand;
            this.pb_PersLvupRetouch02.Image = (Image)resources.GetObject("pb_PersLvupRetouch02.Image");
            this.pb_PersLvupRetouch02.Location = new Point(38, 294);
            this.pb_PersLvupRetouch02.Name = "pb_PersLvupRetouch02";
            this.pb_PersLvupRetouch02.Size = new Size(232, 148);
            this.pb_PersLvupRetouch02.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PersLvupRetouch02.TabIndex = 22;
            this.pb_PersLvupRetouch02.TabStop = false;
            this.pb_PersLvupRetouch02.Click += new System.EventHandler(this.pb_Click);

            this.label167.AutoSize = true;
            this.label167.Location = new Point(302, 148);
            this.label167.Name = "label167";
            this.label167.Size = new Size(201, 18);
            this.label167.TabIndex = 21;
            this.label167.Text = "内容 : 様々な画像加工機能をご紹介";

            this.btPersLvupRetouch_ManualDL.BackColor = Color.Maroon;
            this.btPersLvupRetouch_ManualDL.FlatStyle = FlatStyle.Flat;
            this.btPersLvupRetouch_ManualDL.ForeColor = Color.White;
            this.btPersLvupRetouch_ManualDL.Location = new Point(38, 60);
            this.btPersLvupRetouch_ManualDL.Name = "btPersLvupRetouch_ManualDL";
            this.btPersLvupRetouch_ManualDL.Size = new Size(230, 39);
            this.btPersLvupRetouch_ManualDL.TabIndex = 19;
            this.btPersLvupRetouch_ManualDL.Text = "マニュアルダウンロード";
            this.btPersLvupRetouch_ManualDL.UseVisualStyleBackColor = false;
            this.btPersLvupRetouch_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);

            this.label168.AutoSize = true;
            this.label168.Location = new Point(302, 176);
            this.label168.Name = "label168";
            this.label168.Size = new Size(428, 72);
            this.label168.TabIndex = 18;
            this.label168.Text = "マニュアル　P　2　～　P　8\r\n練習データ　01_絵画モード.jpg、02_2_スケッチパース.jpg、\r\n              02_3_スケッチパース.jpg、5_レリーフ.jpg、06_トーンカーブ.jpg\r\n再生時間：13分";

            this.label169.AutoSize = true;
            this.label169.Location = new Point(302, 118);
            this.label169.Name = "label169";
            this.label169.Size = new Size(219, 18);
            this.label169.TabIndex = 17;
            this.label169.Text = "①パースレベルアップ講習レタッチ編1";

            this.label170.AutoSize = true;
            this.label170.Font = new Font("メイリオ", 13.8F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            this.label170.ForeColor = Color.Black;
            this.label170.Location = new Point(32, 17);
            this.label170.Name = "label170";
            this.label170.Size = new Size(354, 28);
            this.label170.TabIndex = 16;
            this.label170.Text = "パースレベルアップ講習［レタッチ編］";

            //// 
            //// pb_PersLvupRetouch01
            //// 
            this.pb_PersLvupRetouch01.BackColor = Color.White;
            this.pb_PersLvupRetouch01.Cursor = Cursors.Hand;
            this.pb_PersLvupRetouch01.Image = (Image)resources.GetObject("pb_PersLvupRetouch01.Image");
            this.pb_PersLvupRetouch01.Location = new Point(38, 116);
            this.pb_PersLvupRetouch01.Name = "pb_PersLvupRetouch01";
            this.pb_PersLvupRetouch01.Size = new Size(232, 148);
            this.pb_PersLvupRetouch01.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PersLvupRetouch01.TabIndex = NewIconDays;
            this.pb_PersLvupRetouch01.TabStop = false;
            this.pb_PersLvupRetouch01.Click += new System.EventHandler(this.pb_Click);
            //// 
            //// pictureBox47
            //// 
            this.pictureBox47.Location = new Point(9, 7325);
            this.pictureBox47.Name = "pictureBox47";
            this.pictureBox47.Size = new Size(1007, 21);
            this.pictureBox47.TabIndex = 27;
            this.pictureBox47.TabStop = false;

            //// 
            //// panel28
            //// 
            this.panel28.BackColor = Color.Lavender;
            this.panel28.BorderStyle = BorderStyle.FixedSingle;
            this.panel28.Controls.Add(this.btViewSTYLE_PracticelDL);
            this.panel28.Controls.Add(this.label138);
            this.panel28.Controls.Add(this.label139);
            this.panel28.Controls.Add(this.label140);
            this.panel28.Controls.Add(this.pb_ViewSTYLE03);
            this.panel28.Controls.Add(this.label141);
            this.panel28.Controls.Add(this.label142);
            this.panel28.Controls.Add(this.label143);
            this.panel28.Controls.Add(this.pb_ViewSTYLE02);
            this.panel28.Controls.Add(this.label144);
            this.panel28.Controls.Add(this.btViewSTYLE_ManualDL);
            this.panel28.Controls.Add(this.label145);
            this.panel28.Controls.Add(this.label146);
            this.panel28.Controls.Add(this.label157);
            this.panel28.Controls.Add(this.pb_ViewSTYLE01);
            this.panel28.Location = new Point(70, 6151);
            this.panel28.Name = "panel28";
            this.panel28.Size = new Size(927, 667);
            this.panel28.TabIndex = 26;

            this.btViewSTYLE_PracticelDL.BackColor = Color.Maroon;
            this.btViewSTYLE_PracticelDL.FlatStyle = FlatStyle.Flat;
            this.btViewSTYLE_PracticelDL.ForeColor = Color.White;
            this.btViewSTYLE_PracticelDL.Location = new Point(324, 60);
            this.btViewSTYLE_PracticelDL.Name = "btViewSTYLE_PracticelDL";
            this.btViewSTYLE_PracticelDL.Size = new Size(230, 39);
            this.btViewSTYLE_PracticelDL.TabIndex = 40;
            this.btViewSTYLE_PracticelDL.Text = "練習データダウンロード";
            this.btViewSTYLE_PracticelDL.UseVisualStyleBackColor = false;
            this.btViewSTYLE_PracticelDL.Click += new System.EventHandler(this.btPracticeDL_Click);

            this.label138.AutoSize = true;
            this.label138.Location = new Point(303, 498);
            this.label138.Name = "label138";
            this.label138.Size = new Size(460, 36);
            this.label138.TabIndex = 29;
            this.label138.Text = "内容 : ビューアファイル作成、iPad・iPhone用ファイル作成、\r\n          iPad・iPhoneへデータを転送する方法、iPad・iPhoneでの基本操作　　　　";

            this.label139.AutoSize = true;
            this.label139.Location = new Point(303, 546);
            this.label139.Name = "label139";
            this.label139.Size = new Size(246, 54);
            this.label139.TabIndex = 28;
            this.label139.Text = "マニュアル　P　21　～　P　29\r\n練習データ　①P5 RIKCADからの出力.mod\r\n再生時間：5分";

            this.label140.AutoSize = true;
            this.label140.Location = new Point(303, 471);
            this.label140.Name = "label140";
            this.label140.Size = new Size(260, 18);
            this.label140.TabIndex = 27;
            this.label140.Text = "③提案用ファイルの作り方　（iPad提案含む）";

            //// 
            //// pb_ViewSTYLE03
            //// 
            this.pb_ViewSTYLE03.BackColor = Color.White;
            this.pb_ViewSTYLE03.Cursor = Cursors.Hand;
            this.pb_ViewSTYLE03.Image = (Image)resources.GetObject("pb_ViewSTYLE03.Image");
            this.pb_ViewSTYLE03.Location = new Point(39, 469);
            this.pb_ViewSTYLE03.Name = "pb_ViewSTYLE03";
            this.pb_ViewSTYLE03.Size = new Size(232, 148);
            this.pb_ViewSTYLE03.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_ViewSTYLE03.TabIndex = 26;
            this.pb_ViewSTYLE03.TabStop = false;
            this.pb_ViewSTYLE03.Click += new System.EventHandler(this.pb_Click);

            this.label141.AutoSize = true;
            this.label141.Location = new Point(302, 326);
            this.label141.Name = "label141";
            this.label141.Size = new Size(542, 18);
            this.label141.TabIndex = 25;
            this.label141.Text = "内容 : シーンの生成、ViewSTYLE8の新機能紹介、シーンをつなげてアニメーション作成　　　　 ";

            this.label142.AutoSize = true;
            this.label142.Location = new Point(302, 371);
            this.label142.Name = "label142";
            this.label142.Size = new Size(249, 54);
            this.label142.TabIndex = 24;
            this.label142.Text = "マニュアル　P15　～　P20  /  P30 ～　P31\r\n練習データ　①P5 RIKCADからの出力.mod\r\n再生時間：8分";

            this.label143.AutoSize = true;
            this.label143.Location = new Point(302, 296);
            this.label143.Name = "label143";
            this.label143.Size = new Size(236, 18);
            this.label143.TabIndex = 23;
            this.label143.Text = "②提案シーン・アニメーションの作成方法";

            //// 
            //// pb_ViewSTYLE02
            //// 
            this.pb_ViewSTYLE02.BackColor = Color.White;
            this.pb_ViewSTYLE02.Cursor = Cursors.Hand;
            this.pb_ViewSTYLE02.Image = (Image)resources.GetObject("pb_ViewSTYLE02.Image");
            this.pb_ViewSTYLE02.Location = new Point(38, 294);
            this.pb_ViewSTYLE02.Name = "pb_ViewSTYLE02";
            this.pb_ViewSTYLE02.Size = new Size(232, 148);
            this.pb_ViewSTYLE02.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_ViewSTYLE02.TabIndex = 22;
            this.pb_ViewSTYLE02.TabStop = false;
            this.pb_ViewSTYLE02.Click += new System.EventHandler(this.pb_Click);

            this.label144.AutoSize = true;
            this.label144.Location = new Point(302, 148);
            this.label144.Name = "label144";
            this.label144.Size = new Size(469, 36);
            this.label144.TabIndex = 21;
            this.label144.Text = "内容 : ViewSTYLEとは、RIKCADからViewSTYLEを起動、ViewSTYLEの画面操作、\r\n　　　天候・季節・日照シミュレーション、ライティングシミュレーション";

            this.btViewSTYLE_ManualDL.BackColor = Color.Maroon;
            this.btViewSTYLE_ManualDL.FlatStyle = FlatStyle.Flat;
            this.btViewSTYLE_ManualDL.ForeColor = Color.White;
            this.btViewSTYLE_ManualDL.Location = new Point(38, 60);
            this.btViewSTYLE_ManualDL.Name = "btViewSTYLE_ManualDL";
            this.btViewSTYLE_ManualDL.Size = new Size(230, 39);
            this.btViewSTYLE_ManualDL.TabIndex = 19;
            this.btViewSTYLE_ManualDL.Text = "マニュアルダウンロード";
            this.btViewSTYLE_ManualDL.UseVisualStyleBackColor = false;
            this.btViewSTYLE_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);

            this.label145.AutoSize = true;
            this.label145.Location = new Point(302, 193);
            this.label145.Name = "label145";
            this.label145.Size = new Size(246, 54);
            this.label145.TabIndex = 18;
            this.label145.Text = "マニュアル　P　3　～　P　14\r\n練習データ　①P5 RIKCADからの出力.mod\r\n再生時間：12分　30秒";

            this.label146.AutoSize = true;
            this.label146.Location = new Point(302, 118);
            this.label146.Name = "label146";
            this.label146.Size = new Size(158, 18);
            this.label146.TabIndex = 17;
            this.label146.Text = "①ViewSTYLE　基本操作編";

            this.label157.AutoSize = true;
            this.label157.Font = new Font("メイリオ", 13.8F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            this.label157.ForeColor = Color.Black;
            this.label157.Location = new Point(32, 17);
            this.label157.Name = "label157";
            this.label157.Size = new Size(351, 28);
            this.label157.TabIndex = 16;
            this.label157.Text = "ViewSTYLE講習［基本から応用まで］";

            //// 
            //// pb_ViewSTYLE01
            //// 
            this.pb_ViewSTYLE01.BackColor = Color.White;
            this.pb_ViewSTYLE01.Cursor = Cursors.Hand;
            this.pb_ViewSTYLE01.Image = (Image)resources.GetObject("pb_ViewSTYLE01.Image");
            this.pb_ViewSTYLE01.Location = new Point(38, 116);
            this.pb_ViewSTYLE01.Name = "pb_ViewSTYLE01";
            this.pb_ViewSTYLE01.Size = new Size(232, 148);
            this.pb_ViewSTYLE01.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_ViewSTYLE01.TabIndex = NewIconDays;
            this.pb_ViewSTYLE01.TabStop = false;
            this.pb_ViewSTYLE01.Click += new System.EventHandler(this.pb_Click);

            //// 
            //// panelphot
            //// 
            this.panelphot.BackColor = Color.Lavender;
            this.panelphot.BorderStyle = BorderStyle.FixedSingle;
            this.panelphot.Controls.Add(this.btPhotGousei_PracticelDL);
            this.panelphot.Controls.Add(this.label147);
            this.panelphot.Controls.Add(this.label148);
            this.panelphot.Controls.Add(this.label149);
            this.panelphot.Controls.Add(this.pb_PhotGousei03Ouyou);
            this.panelphot.Controls.Add(this.label150);
            this.panelphot.Controls.Add(this.label151);
            this.panelphot.Controls.Add(this.label152);
            this.panelphot.Controls.Add(this.pb_PhotGousei02Ashi);
            this.panelphot.Controls.Add(this.label153);
            this.panelphot.Controls.Add(this.btPhotGousei_ManualDL);
            this.panelphot.Controls.Add(this.label154);
            this.panelphot.Controls.Add(this.label155);
            this.panelphot.Controls.Add(this.label156);
            this.panelphot.Controls.Add(this.pb_PhotGousei01Kihon);
            this.panelphot.Location = new Point(70, 5455);
            this.panelphot.Name = "panelphot";
            this.panelphot.Size = new Size(927, 667);
            this.panelphot.TabIndex = 25;

            this.btPhotGousei_PracticelDL.BackColor = Color.Maroon;
            this.btPhotGousei_PracticelDL.FlatStyle = FlatStyle.Flat;
            this.btPhotGousei_PracticelDL.ForeColor = Color.White;
            this.btPhotGousei_PracticelDL.Location = new Point(321, 60);
            this.btPhotGousei_PracticelDL.Name = "btPhotGousei_PracticelDL";
            this.btPhotGousei_PracticelDL.Size = new Size(230, 39);
            this.btPhotGousei_PracticelDL.TabIndex = 51;
            this.btPhotGousei_PracticelDL.Text = "練習データダウンロード";
            this.btPhotGousei_PracticelDL.UseVisualStyleBackColor = false;
            this.btPhotGousei_PracticelDL.Click += new System.EventHandler(this.btPracticeDL_Click);
            //// 
            //// label147
            //// 
            this.label147.AutoSize = true;
            this.label147.Location = new Point(303, 498);
            this.label147.Name = "label147";
            this.label147.Size = new Size(390, 18);
            this.label147.TabIndex = 29;
            this.label147.Text = "内容 : 写真合成後の画像修正・加工（RIKプレゼン　レタッチを利用）";
            //// 
            //// label148
            //// 
            this.label148.AutoSize = true;
            this.label148.Location = new Point(303, 546);
            this.label148.Name = "label148";
            this.label148.Size = new Size(182, 54);
            this.label148.TabIndex = 28;
            this.label148.Text = "マニュアル　P　11　～　P　13\r\n練習データ　利用なし\r\n再生時間：6分　30秒";
            //// 
            //// label149
            //// 
            this.label149.AutoSize = true;
            this.label149.Location = new Point(303, 471);
            this.label149.Name = "label149";
            this.label149.Size = new Size(116, 18);
            this.label149.TabIndex = 27;
            this.label149.Text = "③写真合成　応用編";
            //// 
            //// pb_PhotGousei03Ouyou
            //// 
            this.pb_PhotGousei03Ouyou.BackColor = Color.White;
            this.pb_PhotGousei03Ouyou.Cursor = Cursors.Hand;
            this.pb_PhotGousei03Ouyou.Image = (Image)resources.GetObject("pb_PhotGousei03Ouyou.Image");
            this.pb_PhotGousei03Ouyou.Location = new Point(39, 469);
            this.pb_PhotGousei03Ouyou.Name = "pb_PhotGousei03Ouyou";
            this.pb_PhotGousei03Ouyou.Size = new Size(232, 148);
            this.pb_PhotGousei03Ouyou.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PhotGousei03Ouyou.TabIndex = 26;
            this.pb_PhotGousei03Ouyou.TabStop = false;
            this.pb_PhotGousei03Ouyou.Click += new System.EventHandler(this.pb_Click);
            //// 
            //// label150
            //// 
            this.label150.AutoSize = true;
            this.label150.Location = new Point(302, 326);
            this.label150.Name = "label150";
            this.label150.Size = new Size(225, 18);
            this.label150.TabIndex = 25;
            this.label150.Text = "内容 : 写真合成アシスタントの利用方法";
            //// 
            //// label151
            //// 
            this.label151.AutoSize = true;
            this.label151.Location = new Point(302, 371);
            this.label151.Name = "label151";
            this.label151.Size = new Size(336, 54);
            this.label151.TabIndex = 24;
            this.label151.Text = "マニュアル　P　9　～　P　17\r\n練習データ　②P13 練習問題1.mod、③P14 練習問題2.mod\r\n再生時間：3分";
            //// 
            //// label152
            //// 
            this.label152.AutoSize = true;
            this.label152.Location = new Point(302, 296);
            this.label152.Name = "label152";
            this.label152.Size = new Size(200, 18);
            this.label152.TabIndex = 23;
            this.label152.Text = "②写真合成アシスタントの利用方法";
            //// 
            //// pb_PhotGousei02Ashi
            //// 
            this.pb_PhotGousei02Ashi.BackColor = Color.White;
            this.pb_PhotGousei02Ashi.Cursor = Cursors.Hand;
            this.pb_PhotGousei02Ashi.Image = (Image)resources.GetObject("pb_PhotGousei02Ashi.Image");
            this.pb_PhotGousei02Ashi.Location = new Point(38, 294);
            this.pb_PhotGousei02Ashi.Name = "pb_PhotGousei02Ashi";
            this.pb_PhotGousei02Ashi.Size = new Size(232, 148);
            this.pb_PhotGousei02Ashi.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PhotGousei02Ashi.TabIndex = 22;
            this.pb_PhotGousei02Ashi.TabStop = false;
            this.pb_PhotGousei02Ashi.Click += new System.EventHandler(this.pb_Click);
            //// 
            //// label153
            //// 
            this.label153.AutoSize = true;
            this.label153.Location = new Point(302, 148);
            this.label153.Name = "label153";
            this.label153.Size = new Size(429, 36);
            this.label153.TabIndex = 21;
            this.label153.Text = "内容 : 写真合成の活用方法、準備するもの、レンダリング設定等の確認方法、\r\n　　　写真合成画像の作成";
            //// 
            //// btPhotGousei_ManualDL
            //// 
            this.btPhotGousei_ManualDL.BackColor = Color.Maroon;
            this.btPhotGousei_ManualDL.FlatStyle = FlatStyle.Flat;
            this.btPhotGousei_ManualDL.ForeColor = Color.White;
            this.btPhotGousei_ManualDL.Location = new Point(38, 60);
            this.btPhotGousei_ManualDL.Name = "btPhotGousei_ManualDL";
            this.btPhotGousei_ManualDL.Size = new Size(230, 39);
            this.btPhotGousei_ManualDL.TabIndex = 19;
            this.btPhotGousei_ManualDL.Text = "マニュアルダウンロード";
            this.btPhotGousei_ManualDL.UseVisualStyleBackColor = false;
            this.btPhotGousei_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);
            //// 
            //// label154
            //// 
            this.label154.AutoSize = true;
            this.label154.Location = new Point(302, 193);
            this.label154.Name = "label154";
            this.label154.Size = new Size(175, 54);
            this.label154.TabIndex = 18;
            this.label154.Text = "マニュアル　P　2　～　P　10\r\n練習データ　①P3 作図.mod\r\n再生時間：9分　30秒";
            //// 
            //// label155
            //// 
            this.label155.AutoSize = true;
            this.label155.Location = new Point(302, 118);
            this.label155.Name = "label155";
            this.label155.Size = new Size(128, 18);
            this.label155.TabIndex = 17;
            this.label155.Text = "①写真合成の基本操作";
            //// 
            //// label156
            //// 
            this.label156.AutoSize = true;
            this.label156.Font = new Font("メイリオ", 13.8F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            this.label156.ForeColor = Color.Black;
            this.label156.Location = new Point(32, 17);
            this.label156.Name = "label156";
            this.label156.Size = new Size(225, 28);
            this.label156.TabIndex = 16;
            this.label156.Text = "BELRETO　写真合成講習";
            //// 
            //// pb_PhotGousei01Kihon
            //// 
            this.pb_PhotGousei01Kihon.BackColor = Color.White;
            this.pb_PhotGousei01Kihon.Cursor = Cursors.Hand;
            this.pb_PhotGousei01Kihon.Image = (Image)resources.GetObject("pb_PhotGousei01Kihon.Image");
            this.pb_PhotGousei01Kihon.Location = new Point(38, 116);
            this.pb_PhotGousei01Kihon.Name = "pb_PhotGousei01Kihon";
            this.pb_PhotGousei01Kihon.Size = new Size(232, 148);
            this.pb_PhotGousei01Kihon.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PhotGousei01Kihon.TabIndex = NewIconDays;
            this.pb_PhotGousei01Kihon.TabStop = false;
            this.pb_PhotGousei01Kihon.Click += new System.EventHandler(this.pb_Click);

            //// 
            //// panel26
            //// 
            this.panel26.BackColor = Color.Lavender;
            this.panel26.BorderStyle = BorderStyle.FixedSingle;
            this.panel26.Controls.Add(this.btTatemono_PracticelDL);
            this.panel26.Controls.Add(this.label135);
            this.panel26.Controls.Add(this.label136);
            this.panel26.Controls.Add(this.label137);
            this.panel26.Controls.Add(this.pb_TatemonoToi04);
            this.panel26.Controls.Add(this.label119);
            this.panel26.Controls.Add(this.label133);
            this.panel26.Controls.Add(this.label134);
            this.panel26.Controls.Add(this.pb_TatemonoToi03);
            this.panel26.Controls.Add(this.label120);
            this.panel26.Controls.Add(this.label121);
            this.panel26.Controls.Add(this.label122);
            this.panel26.Controls.Add(this.pb_TatemonoToi0102);
            this.panel26.Controls.Add(this.label123);
            this.panel26.Controls.Add(this.label124);
            this.panel26.Controls.Add(this.label125);
            this.panel26.Controls.Add(this.pb_TatemonoBase03);
            this.panel26.Controls.Add(this.label126);
            this.panel26.Controls.Add(this.label127);
            this.panel26.Controls.Add(this.label128);
            this.panel26.Controls.Add(this.pb_TatemonoBase02);
            this.panel26.Controls.Add(this.label129);
            this.panel26.Controls.Add(this.btTatemono_ManualDL);
            this.panel26.Controls.Add(this.label130);
            this.panel26.Controls.Add(this.label131);
            this.panel26.Controls.Add(this.label132);
            this.panel26.Controls.Add(this.pb_TatemonoBase01);
            this.panel26.Location = new Point(70, 4244);
            this.panel26.Name = "panel26";
            this.panel26.Size = new Size(927, 1180);
            this.panel26.TabIndex = 24;

            this.btTatemono_PracticelDL.BackColor = Color.Maroon;
            this.btTatemono_PracticelDL.FlatStyle = FlatStyle.Flat;
            this.btTatemono_PracticelDL.ForeColor = Color.White;
            this.btTatemono_PracticelDL.Location = new Point(306, 60);
            this.btTatemono_PracticelDL.Name = "btTatemono_PracticelDL";
            this.btTatemono_PracticelDL.Size = new Size(230, 39);
            this.btTatemono_PracticelDL.TabIndex = 49;
            this.btTatemono_PracticelDL.Text = "練習データダウンロード";
            this.btTatemono_PracticelDL.UseVisualStyleBackColor = false;
            this.btTatemono_PracticelDL.Click += new System.EventHandler(this.btPracticeDL_Click);

            this.label135.AutoSize = true;
            this.label135.Location = new Point(303, 1030);
            this.label135.Name = "label135";
            this.label135.Size = new Size(166, 18);
            this.label135.TabIndex = 48;
            this.label135.Text = "内容 : 建物CADとの連携方法";

            this.label136.AutoSize = true;
            this.label136.Location = new Point(303, 1075);
            this.label136.Name = "label136";
            this.label136.Size = new Size(170, 54);
            this.label136.TabIndex = 47;
            this.label136.Text = "マニュアル　P　42　～　P43\r\n練習データ　なし\r\n再生時間：8分";

            this.label137.AutoSize = true;
            this.label137.Location = new Point(303, 1000);
            this.label137.Name = "label137";
            this.label137.Size = new Size(200, 18);
            this.label137.TabIndex = 46;
            this.label137.Text = "建物作図でよくあるお問い合わせ④";

            //// 
            //// pb_TatemonoToi04
            //// 
            this.pb_TatemonoToi04.BackColor = Color.White;
            this.pb_TatemonoToi04.Cursor = Cursors.Hand;
            this.pb_TatemonoToi04.Image = (Image)resources.GetObject("pb_TatemonoToi04.Image");
            this.pb_TatemonoToi04.Location = new Point(39, 998);
            this.pb_TatemonoToi04.Name = "pb_TatemonoToi04";
            this.pb_TatemonoToi04.Size = new Size(232, 148);
            this.pb_TatemonoToi04.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_TatemonoToi04.TabIndex = 45;
            this.pb_TatemonoToi04.TabStop = false;
            this.pb_TatemonoToi04.Click += new System.EventHandler(this.pb_Click);

            this.label119.AutoSize = true;
            this.label119.Location = new Point(303, 851);
            this.label119.Name = "label119";
            this.label119.Size = new Size(501, 18);
            this.label119.TabIndex = 44;
            this.label119.Text = "内容 : 建物を簡単に入力したい！、建物間取り作成　機能、建物自動作成　機能　　　　　";

            this.label133.AutoSize = true;
            this.label133.Location = new Point(303, 896);
            this.label133.Name = "label133";
            this.label133.Size = new Size(170, 54);
            this.label133.TabIndex = 43;
            this.label133.Text = "マニュアル　P　40　～　P41\r\n練習データ　なし\r\n再生時間：8分";

            this.label134.AutoSize = true;
            this.label134.Location = new Point(303, 821);
            this.label134.Name = "label134";
            this.label134.Size = new Size(200, 18);
            this.label134.TabIndex = 42;
            this.label134.Text = "建物作図でよくあるお問い合わせ③";

            //// 
            //// pb_TatemonoToi03
            //// 
            this.pb_TatemonoToi03.BackColor = Color.White;
            this.pb_TatemonoToi03.Cursor = Cursors.Hand;
            this.pb_TatemonoToi03.Image = (Image)resources.GetObject("pb_TatemonoToi03.Image");
            this.pb_TatemonoToi03.Location = new Point(39, 819);
            this.pb_TatemonoToi03.Name = "pb_TatemonoToi03";
            this.pb_TatemonoToi03.Size = new Size(232, 148);
            this.pb_TatemonoToi03.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_TatemonoToi03.TabIndex = 41;
            this.pb_TatemonoToi03.TabStop = false;
            this.pb_TatemonoToi03.Click += new System.EventHandler(this.pb_Click);

            this.label120.AutoSize = true;
            this.label120.Location = new Point(303, 676);
            this.label120.Name = "label120";
            this.label120.Size = new Size(189, 18);
            this.label120.TabIndex = 33;
            this.label120.Text = "内容 : ソーラーパネル、切妻屋根";

            this.label121.AutoSize = true;
            this.label121.Location = new Point(303, 721);
            this.label121.Name = "label121";
            this.label121.Size = new Size(236, 54);
            this.label121.TabIndex = 32;
            this.label121.Text = "マニュアル　P　24　/　P　30　～　P 33\r\n練習データ　①P31 切妻屋根.mod\r\n再生時間：8分";

            this.label122.AutoSize = true;
            this.label122.Location = new Point(303, 646);
            this.label122.Name = "label122";
            this.label122.Size = new Size(224, 18);
            this.label122.TabIndex = 31;
            this.label122.Text = "建物作図でよくあるお問い合わせ①＆②";

            //// 
            //// pb_TatemonoToi0102
            //// 
            this.pb_TatemonoToi0102.BackColor = Color.White;
            this.pb_TatemonoToi0102.Cursor = Cursors.Hand;
            this.pb_TatemonoToi0102.Image = (Image)resources.GetObject("pb_TatemonoToi0102.Image");
            this.pb_TatemonoToi0102.Location = new Point(39, 644);
            this.pb_TatemonoToi0102.Name = "pb_TatemonoToi0102";
            this.pb_TatemonoToi0102.Size = new Size(232, 148);
            this.pb_TatemonoToi0102.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_TatemonoToi0102.TabIndex = 30;
            this.pb_TatemonoToi0102.TabStop = false;
            this.pb_TatemonoToi0102.Click += new System.EventHandler(this.pb_Click);

            this.label123.AutoSize = true;
            this.label123.Location = new Point(303, 498);
            this.label123.Name = "label123";
            this.label123.Size = new Size(105, 18);
            this.label123.TabIndex = 29;
            this.label123.Text = "内容 : 屋根の入力";

            this.label124.AutoSize = true;
            this.label124.Location = new Point(303, 546);
            this.label124.Name = "label124";
            this.label124.Size = new Size(182, 54);
            this.label124.TabIndex = 28;
            this.label124.Text = "マニュアル　P　18　～　P　22\r\n練習データ　利用なし\r\n再生時間：7分";

            this.label125.AutoSize = true;
            this.label125.Location = new Point(303, 471);
            this.label125.Name = "label125";
            this.label125.Size = new Size(116, 18);
            this.label125.TabIndex = 27;
            this.label125.Text = "建物作図　基本編③";

            //// 
            //// pb_TatemonoBase03
            //// 
            this.pb_TatemonoBase03.BackColor = Color.White;
            this.pb_TatemonoBase03.Cursor = Cursors.Hand;
            this.pb_TatemonoBase03.Image = (Image)resources.GetObject("pb_TatemonoBase03.Image");
            this.pb_TatemonoBase03.Location = new Point(39, 469);
            this.pb_TatemonoBase03.Name = "pb_TatemonoBase03";
            this.pb_TatemonoBase03.Size = new Size(232, 148);
            this.pb_TatemonoBase03.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_TatemonoBase03.TabIndex = 26;
            this.pb_TatemonoBase03.TabStop = false;
            this.pb_TatemonoBase03.Click += new System.EventHandler(this.pb_Click);

            this.label126.AutoSize = true;
            this.label126.Location = new Point(302, 326);
            this.label126.Name = "label126";
            this.label126.Size = new Size(237, 18);
            this.label126.TabIndex = 25;
            this.label126.Text = "内容 : 窓・ドアの入力、バルコニーの入力";

            this.label127.AutoSize = true;
            this.label127.Location = new Point(302, 371);
            this.label127.Name = "label127";
            this.label127.Size = new Size(175, 54);
            this.label127.TabIndex = 24;
            this.label127.Text = "マニュアル　P　9　～　P　17\r\n練習データ　利用なし\r\n再生時間：12分";

            this.label128.AutoSize = true;
            this.label128.Location = new Point(302, 296);
            this.label128.Name = "label128";
            this.label128.Size = new Size(116, 18);
            this.label128.TabIndex = 23;
            this.label128.Text = "建物作図　基本編②";

            //// 
            //// pb_TatemonoBase02
            //// 
            this.pb_TatemonoBase02.BackColor = Color.White;
            this.pb_TatemonoBase02.Cursor = Cursors.Hand;
            this.pb_TatemonoBase02.Image = (Image)resources.GetObject("pb_TatemonoBase02.Image");
            this.pb_TatemonoBase02.Location = new Point(38, 294);
            this.pb_TatemonoBase02.Name = "pb_TatemonoBase02";
            this.pb_TatemonoBase02.Size = new Size(232, 148);
            this.pb_TatemonoBase02.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_TatemonoBase02.TabIndex = 22;
            this.pb_TatemonoBase02.TabStop = false;
            this.pb_TatemonoBase02.Click += new System.EventHandler(this.pb_Click);

            this.label129.AutoSize = true;
            this.label129.Location = new Point(302, 148);
            this.label129.Name = "label129";
            this.label129.Size = new Size(239, 18);
            this.label129.TabIndex = 21;
            this.label129.Text = "内容 : 基礎・１Fの入力、幕板・２Fの入力";

            this.btTatemono_ManualDL.BackColor = Color.Maroon;
            this.btTatemono_ManualDL.FlatStyle = FlatStyle.Flat;
            this.btTatemono_ManualDL.ForeColor = Color.White;
            this.btTatemono_ManualDL.Location = new Point(38, 60);
            this.btTatemono_ManualDL.Name = "btTatemono_ManualDL";
            this.btTatemono_ManualDL.Size = new Size(230, 39);
            this.btTatemono_ManualDL.TabIndex = 19;
            this.btTatemono_ManualDL.Text = "マニュアルダウンロード";
            this.btTatemono_ManualDL.UseVisualStyleBackColor = false;
            this.btTatemono_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);

            this.label130.AutoSize = true;
            this.label130.Location = new Point(302, 193);
            this.label130.Name = "label130";
            this.label130.Size = new Size(168, 54);
            this.label130.TabIndex = 18;
            this.label130.Text = "マニュアル　P　1　～　P　8\r\n練習データ　利用なし　\r\n再生時間：11分　";

            this.label131.AutoSize = true;
            this.label131.Location = new Point(302, 118);
            this.label131.Name = "label131";
            this.label131.Size = new Size(116, 18);
            this.label131.TabIndex = 17;
            this.label131.Text = "建物作図　基本編①";

            this.label132.AutoSize = true;
            this.label132.Font = new Font("メイリオ", 13.8F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            this.label132.ForeColor = Color.Black;
            this.label132.Location = new Point(32, 17);
            this.label132.Name = "label132";
            this.label132.Size = new Size(316, 28);
            this.label132.TabIndex = 16;
            this.label132.Text = "建物作図講習［基本から応用まで］";

            //// 
            //// pb_TatemonoBase01
            //// 
            this.pb_TatemonoBase01.BackColor = Color.White;
            this.pb_TatemonoBase01.Cursor = Cursors.Hand;
            this.pb_TatemonoBase01.Image = (Image)resources.GetObject("pb_TatemonoBase01.Image");
            this.pb_TatemonoBase01.Location = new Point(38, 116);
            this.pb_TatemonoBase01.Name = "pb_TatemonoBase01";
            this.pb_TatemonoBase01.Size = new Size(232, 148);
            this.pb_TatemonoBase01.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_TatemonoBase01.TabIndex = NewIconDays;
            this.pb_TatemonoBase01.TabStop = false;
            this.pb_TatemonoBase01.Click += new System.EventHandler(this.pb_Click);

            //// 
            //// panel25
            //// 
            this.panel25.BackColor = Color.Lavender;
            this.panel25.BorderStyle = BorderStyle.FixedSingle;
            this.panel25.Controls.Add(this.btRendering_PracticelDL);
            this.panel25.Controls.Add(this.label118);
            this.panel25.Controls.Add(this.label105);
            this.panel25.Controls.Add(this.label106);
            this.panel25.Controls.Add(this.label107);
            this.panel25.Controls.Add(this.pb_Rendering04);
            this.panel25.Controls.Add(this.label108);
            this.panel25.Controls.Add(this.label109);
            this.panel25.Controls.Add(this.label110);
            this.panel25.Controls.Add(this.pb_Rendering03);
            this.panel25.Controls.Add(this.label111);
            this.panel25.Controls.Add(this.label112);
            this.panel25.Controls.Add(this.label113);
            this.panel25.Controls.Add(this.pb_Rendering02);
            this.panel25.Controls.Add(this.label114);
            this.panel25.Controls.Add(this.btRendering_ManualDL);
            this.panel25.Controls.Add(this.label115);
            this.panel25.Controls.Add(this.label116);
            this.panel25.Controls.Add(this.label117);
            this.panel25.Controls.Add(this.pb_Rendering01);
            this.panel25.Location = new Point(69, 3395);
            this.panel25.Name = "panel25";
            this.panel25.Size = new Size(927, 810);
            this.panel25.TabIndex = 23;
            
            this.btRendering_PracticelDL.BackColor = Color.Maroon;
            this.btRendering_PracticelDL.FlatStyle = FlatStyle.Flat;
            this.btRendering_PracticelDL.ForeColor = Color.White;
            this.btRendering_PracticelDL.Location = new Point(304, 60);
            this.btRendering_PracticelDL.Name = "btRendering_PracticelDL";
            this.btRendering_PracticelDL.Size = new Size(230, 39);
            this.btRendering_PracticelDL.TabIndex = 39;
            this.btRendering_PracticelDL.Text = "練習データダウンロード";
            this.btRendering_PracticelDL.UseVisualStyleBackColor = false;
            this.btRendering_PracticelDL.Click += new System.EventHandler(this.btPracticeDL_Click);
            //// 
            //// label118
            //// 
            this.label118.AutoSize = true;
            this.label118.Location = new Point(350, 522);
            this.label118.Name = "label118";
            this.label118.Size = new Size(348, 18);
            this.label118.TabIndex = 35;
            this.label118.Text = "月・星を入れてみよう、 「天候プリセット」を使って簡単設定";
            //// 
            //// label105
            //// 
            this.label105.AutoSize = true;
            this.label105.Location = new Point(303, 676);
            this.label105.Name = "label105";
            this.label105.Size = new Size(381, 18);
            this.label105.TabIndex = 33;
            this.label105.Text = "内容 : 水の表現、芝の表現、立体感のある質感を表現、ぼかし演出　";
            //// 
            //// label106
            //// 
            this.label106.AutoSize = true;
            this.label106.Location = new Point(303, 721);
            this.label106.Name = "label106";
            this.label106.Size = new Size(304, 54);
            this.label106.TabIndex = 32;
            this.label106.Text = "マニュアル　P　20　～　P　25\r\n練習データ　③P20 水・芝生.mod、④P24 ぼかし演出\r\n再生時間：7分　38秒";
            //// 
            //// label107
            //// 
            this.label107.AutoSize = true;
            this.label107.Location = new Point(303, 646);
            this.label107.Name = "label107";
            this.label107.Size = new Size(183, 18);
            this.label107.TabIndex = 31;
            this.label107.Text = "④応用2　水・芝生・ぼかし演出";
            //// 
            //// pb_Rendering04
            //// 
            this.pb_Rendering04.BackColor = Color.White;
            this.pb_Rendering04.Cursor = Cursors.Hand;
            this.pb_Rendering04.Image = (Image)resources.GetObject("pb_Rendering04.Image");
            this.pb_Rendering04.Location = new Point(39, 644);
            this.pb_Rendering04.Name = "pb_Rendering04";
            this.pb_Rendering04.Size = new Size(232, 148);
            this.pb_Rendering04.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_Rendering04.TabIndex = 30;
            this.pb_Rendering04.TabStop = false;
            this.pb_Rendering04.Click += new System.EventHandler(this.pb_Click);
            //// 
            //// label108
            //// 
            this.label108.AutoSize = true;
            this.label108.Location = new Point(303, 498);
            this.label108.Name = "label108";
            this.label108.Size = new Size(405, 18);
            this.label108.TabIndex = 29;
            this.label108.Text = "内容 : ガラスを光らせるには、薄暮ではなく「暗い夜」を表現するには、";
            //// 
            //// label109
            //// 
            this.label109.AutoSize = true;
            this.label109.Location = new Point(303, 546);
            this.label109.Name = "label109";
            this.label109.Size = new Size(231, 54);
            this.label109.TabIndex = 28;
            this.label109.Text = "マニュアル　P　11　～　P　19\r\n練習データ　②P11 夜レンダリング.mod\r\n再生時間：11分　14秒";
            //// 
            //// label110
            //// 
            this.label110.AutoSize = true;
            this.label110.Location = new Point(303, 471);
            this.label110.Name = "label110";
            this.label110.Size = new Size(183, 18);
            this.label110.TabIndex = 27;
            this.label110.Text = "③応用1　夜パースレンダリング";
            //// 
            //// pb_Rendering03
            //// 
            this.pb_Rendering03.BackColor = Color.White;
            this.pb_Rendering03.Cursor = Cursors.Hand;
            this.pb_Rendering03.Image = (Image)resources.GetObject("pb_Rendering03.Image");
            this.pb_Rendering03.Location = new Point(39, 469);
            this.pb_Rendering03.Name = "pb_Rendering03";
            this.pb_Rendering03.Size = new Size(232, 148);
            this.pb_Rendering03.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_Rendering03.TabIndex = 26;
            this.pb_Rendering03.TabStop = false;
            this.pb_Rendering03.Click += new System.EventHandler(this.pb_Click);
            //// 
            //// label111
            //// 
            this.label111.AutoSize = true;
            this.label111.Location = new Point(302, 326);
            this.label111.Name = "label111";
            this.label111.Size = new Size(376, 18);
            this.label111.TabIndex = 25;
            this.label111.Text = "内容 : 太陽の設定(明るさ・夕方)、 背景の設定(空の種類・虹など）";
            //// 
            //// label112
            //// 
            this.label112.AutoSize = true;
            this.label112.Location = new Point(302, 371);
            this.label112.Name = "label112";
            this.label112.Size = new Size(296, 54);
            this.label112.TabIndex = 24;
            this.label112.Text = "マニュアル　P　6　～　P　10\r\n練習データ　①P6　レンダリング設定について .mod\r\n再生時間：7分　４8秒";
            //// 
            //// label113
            //// 
            this.label113.AutoSize = true;
            this.label113.Location = new Point(302, 296);
            this.label113.Name = "label113";
            this.label113.Size = new Size(224, 18);
            this.label113.TabIndex = 23;
            this.label113.Text = "②レンダリング設定　背景・空について";
            //// 
            //// pb_Rendering02
            //// 
            this.pb_Rendering02.BackColor = Color.White;
            this.pb_Rendering02.Cursor = Cursors.Hand;
            this.pb_Rendering02.Image = (Image)resources.GetObject("pb_Rendering02.Image");
            this.pb_Rendering02.Location = new Point(38, 294);
            this.pb_Rendering02.Name = "pb_Rendering02";
            this.pb_Rendering02.Size = new Size(232, 148);
            this.pb_Rendering02.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_Rendering02.TabIndex = 22;
            this.pb_Rendering02.TabStop = false;
            this.pb_Rendering02.Click += new System.EventHandler(this.pb_Click);
            //// 
            //// label114
            //// 
            this.label114.AutoSize = true;
            this.label114.Location = new Point(302, 148);
            this.label114.Name = "label114";
            this.label114.Size = new Size(373, 18);
            this.label114.TabIndex = 21;
            this.label114.Text = "内容 : Cinema4Dって？ Cinema4Dで主に表現できることは？　　";
            //// 
            //// btRendering_ManualDL
            //// 
            this.btRendering_ManualDL.BackColor = Color.Maroon;
            this.btRendering_ManualDL.FlatStyle = FlatStyle.Flat;
            this.btRendering_ManualDL.ForeColor = Color.White;
            this.btRendering_ManualDL.Location = new Point(38, 60);
            this.btRendering_ManualDL.Name = "btRendering_ManualDL";
            this.btRendering_ManualDL.Size = new Size(230, 39);
            this.btRendering_ManualDL.TabIndex = 19;
            this.btRendering_ManualDL.Text = "マニュアルダウンロード";
            this.btRendering_ManualDL.UseVisualStyleBackColor = false;
            this.btRendering_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);
            //// 
            //// label115
            //// 
            this.label115.AutoSize = true;
            this.label115.Location = new Point(302, 193);
            this.label115.Name = "label115";
            this.label115.Size = new Size(168, 54);
            this.label115.TabIndex = 18;
            this.label115.Text = "マニュアル　P　1　～　P　5\r\n練習データ　利用なし　\r\n再生時間：6分　46秒";
            //// 
            //// label116
            //// 
            this.label116.AutoSize = true;
            this.label116.Location = new Point(302, 118);
            this.label116.Name = "label116";
            this.label116.Size = new Size(236, 18);
            this.label116.TabIndex = 17;
            this.label116.Text = "①新レンダリングエンジンCinema4Dとは";
            //// 
            //// label117
            //// 
            this.label117.AutoSize = true;
            this.label117.Font = new Font("メイリオ", 13.8F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            this.label117.ForeColor = Color.Black;
            this.label117.Location = new Point(32, 17);
            this.label117.Name = "label117";
            this.label117.Size = new Size(410, 28);
            this.label117.TabIndex = 16;
            this.label117.Text = "BELRETO　レンダリング講習［CINEMA4D］";
            //// 
            //// pb_Rendering01
            //// 
            this.pb_Rendering01.BackColor = Color.White;
            this.pb_Rendering01.Cursor = Cursors.Hand;
            this.pb_Rendering01.Image = (Image)resources.GetObject("pb_Rendering01.Image");
            this.pb_Rendering01.Location = new Point(38, 116);
            this.pb_Rendering01.Name = "pb_Rendering01";
            this.pb_Rendering01.Size = new Size(232, 148);
            this.pb_Rendering01.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_Rendering01.TabIndex = NewIconDays;
            this.pb_Rendering01.TabStop = false;
            this.pb_Rendering01.Click += new System.EventHandler(this.pb_Click);

            //// 
            //// panel24
            //// 
            this.panel24.BackColor = Color.Lavender;
            this.panel24.BorderStyle = BorderStyle.FixedSingle;
            this.panel24.Controls.Add(this.btPersLvupLight_PracticelDL);
            this.panel24.Controls.Add(this.label102);
            this.panel24.Controls.Add(this.label103);
            this.panel24.Controls.Add(this.label104);
            this.panel24.Controls.Add(this.pb_PersLvupLight04);
            this.panel24.Controls.Add(this.label99);
            this.panel24.Controls.Add(this.label100);
            this.panel24.Controls.Add(this.label101);
            this.panel24.Controls.Add(this.pb_PersLvupLight03);
            this.panel24.Controls.Add(this.label92);
            this.panel24.Controls.Add(this.label93);
            this.panel24.Controls.Add(this.label94);
            this.panel24.Controls.Add(this.pb_PersLvupLight02);
            this.panel24.Controls.Add(this.label95);
            this.panel24.Controls.Add(this.btPersLvupLight_ManualDL);
            this.panel24.Controls.Add(this.label96);
            this.panel24.Controls.Add(this.label97);
            this.panel24.Controls.Add(this.label98);
            this.panel24.Controls.Add(this.pb_PersLvupLight01);
            this.panel24.Location = new Point(69, 1843);
            this.panel24.Name = "panel24";
            this.panel24.Size = new Size(927, 810);
            this.panel24.TabIndex = 22;
            
            this.btPersLvupLight_PracticelDL.BackColor = Color.Maroon;
            this.btPersLvupLight_PracticelDL.FlatStyle = FlatStyle.Flat;
            this.btPersLvupLight_PracticelDL.ForeColor = Color.White;
            this.btPersLvupLight_PracticelDL.Location = new Point(306, 59);
            this.btPersLvupLight_PracticelDL.Name = "btPersLvupLight_PracticelDL";
            this.btPersLvupLight_PracticelDL.Size = new Size(230, 39);
            this.btPersLvupLight_PracticelDL.TabIndex = 40;
            this.btPersLvupLight_PracticelDL.Text = "練習データダウンロード";
            this.btPersLvupLight_PracticelDL.UseVisualStyleBackColor = false;
            this.btPersLvupLight_PracticelDL.Click += new System.EventHandler(this.btPracticeDL_Click);
            //// 
            //// label102
            //// 
            this.label102.AutoSize = true;
            this.label102.Location = new Point(303, 676);
            this.label102.Name = "label102";
            this.label102.Size = new Size(483, 18);
            this.label102.TabIndex = 33;
            this.label102.Text = "内容 : レタッチを利用した夜パースの画像加工、ViewSTYLEを利用した夜パースの作成";
            //// 
            //// label103
            //// 
            this.label103.AutoSize = true;
            this.label103.Location = new Point(303, 721);
            this.label103.Name = "label103";
            this.label103.Size = new Size(230, 54);
            this.label103.TabIndex = 32;
            this.label103.Text = "マニュアル　P　12　～　P　14\r\n練習データ　ライティングセミナー.mod\r\n再生時間：7分　30秒";
            //// 
            //// label104
            //// 
            this.label104.AutoSize = true;
            this.label104.Location = new Point(303, 646);
            this.label104.Name = "label104";
            this.label104.Size = new Size(364, 18);
            this.label104.TabIndex = 31;
            this.label104.Text = "④ライティング編　RIKプレゼン［レタッチ］/ViewSTYLEを活用";
            //// 
            //// pb_PersLvupLight04
            //// 
            this.pb_PersLvupLight04.BackColor = Color.White;
            this.pb_PersLvupLight04.Cursor = Cursors.Hand;
            this.pb_PersLvupLight04.Image = (Image)resources.GetObject("pb_PersLvupLight04.Image");
            this.pb_PersLvupLight04.Location = new Point(39, 644);
            this.pb_PersLvupLight04.Name = "pb_PersLvupLight04";
            this.pb_PersLvupLight04.Size = new Size(232, 148);
            this.pb_PersLvupLight04.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PersLvupLight04.TabIndex = 30;
            this.pb_PersLvupLight04.TabStop = false;
            this.pb_PersLvupLight04.Click += new System.EventHandler(this.pb_Click);

            //// 
            //// label99
            //// 
            this.label99.AutoSize = true;
            this.label99.Location = new Point(303, 501);
            this.label99.Name = "label99";
            this.label99.Size = new Size(113, 18);
            this.label99.TabIndex = 29;
            this.label99.Text = "内容 :建物の窓設定";
            //// 
            //// label100
            //// 
            this.label100.AutoSize = true;
            this.label100.Location = new Point(303, 546);
            this.label100.Name = "label100";
            this.label100.Size = new Size(230, 54);
            this.label100.TabIndex = 28;
            this.label100.Text = "マニュアル　P　9　～　P　11\r\n練習データ　ライティングセミナー.mod\r\n再生時間：5分　15秒";
            //// 
            //// label101
            //// 
            this.label101.AutoSize = true;
            this.label101.Location = new Point(303, 471);
            this.label101.Name = "label101";
            this.label101.Size = new Size(104, 18);
            this.label101.TabIndex = 27;
            this.label101.Text = "③ライティング編";
            //// 
            //// pb_PersLvupLight03
            //// 
            this.pb_PersLvupLight03.BackColor = Color.White;
            this.pb_PersLvupLight03.Cursor = Cursors.Hand;
            this.pb_PersLvupLight03.Image = (Image)resources.GetObject("pb_PersLvupLight03.Image");
            this.pb_PersLvupLight03.Location = new Point(39, 469);
            this.pb_PersLvupLight03.Name = "pb_PersLvupLight03";
            this.pb_PersLvupLight03.Size = new Size(232, 148);
            this.pb_PersLvupLight03.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PersLvupLight03.TabIndex = 26;
            this.pb_PersLvupLight03.TabStop = false;
            this.pb_PersLvupLight03.Click += new System.EventHandler(this.pb_Click);

            //// 
            //// label92
            //// 
            this.label92.AutoSize = true;
            this.label92.Location = new Point(302, 326);
            this.label92.Name = "label92";
            this.label92.Size = new Size(381, 18);
            this.label92.TabIndex = 25;
            this.label92.Text = "内容 : 植栽のライティング、明るい光源の活用、壁面のライティング";
            //// 
            //// label93
            //// 
            this.label93.AutoSize = true;
            this.label93.Location = new Point(302, 371);
            this.label93.Name = "label93";
            this.label93.Size = new Size(230, 54);
            this.label93.TabIndex = 24;
            this.label93.Text = "マニュアル　P　6　～　P　8\r\n練習データ　ライティングセミナー.mod\r\n再生時間：12分　30秒　";
            //// 
            //// label94
            //// 
            this.label94.AutoSize = true;
            this.label94.Location = new Point(302, 296);
            this.label94.Name = "label94";
            this.label94.Size = new Size(248, 18);
            this.label94.TabIndex = 23;
            this.label94.Text = "②ライティング編　ランプツールの詳細設定";
            //// 
            //// pb_PersLvupLight02
            //// 
            this.pb_PersLvupLight02.BackColor = Color.White;
            this.pb_PersLvupLight02.Cursor = Cursors.Hand;
            this.pb_PersLvupLight02.Image = (Image)resources.GetObject("pb_PersLvupLight02.Image");
            this.pb_PersLvupLight02.Location = new Point(38, 294);
            this.pb_PersLvupLight02.Name = "pb_PersLvupLight02";
            this.pb_PersLvupLight02.Size = new Size(232, 148);
            this.pb_PersLvupLight02.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PersLvupLight02.TabIndex = 22;
            this.pb_PersLvupLight02.TabStop = false;
            this.pb_PersLvupLight02.Click += new System.EventHandler(this.pb_Click);

            //// 
            //// label95
            //// 
            this.label95.AutoSize = true;
            this.label95.Location = new Point(302, 148);
            this.label95.Name = "label95";
            this.label95.Size = new Size(517, 18);
            this.label95.TabIndex = 21;
            this.label95.Text = "内容 : ランプツールの基本設定、夜のレンダリング設定を解説、 レンダリングの背景設定　　";
            //// 
            //// btPersLvupLight_ManualDL
            //// 
            this.btPersLvupLight_ManualDL.BackColor = Color.Maroon;
            this.btPersLvupLight_ManualDL.FlatStyle = FlatStyle.Flat;
            this.btPersLvupLight_ManualDL.ForeColor = Color.White;
            this.btPersLvupLight_ManualDL.Location = new Point(38, 60);
            this.btPersLvupLight_ManualDL.Name = "btPersLvupLight_ManualDL";
            this.btPersLvupLight_ManualDL.Size = new Size(232, 39);
            this.btPersLvupLight_ManualDL.TabIndex = 19;
            this.btPersLvupLight_ManualDL.Text = "マニュアルダウンロード";
            this.btPersLvupLight_ManualDL.UseVisualStyleBackColor = false;
            this.btPersLvupLight_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);
            //// 
            //// label96
            //// 
            this.label96.AutoSize = true;
            this.label96.Location = new Point(302, 193);
            this.label96.Name = "label96";
            this.label96.Size = new Size(230, 54);
            this.label96.TabIndex = 18;
            this.label96.Text = "マニュアル　P　2　～　P　5\r\n練習データ　ライティングセミナー.mod\r\n再生時間：8分　　";
            //// 
            //// label97
            //// 
            this.label97.AutoSize = true;
            this.label97.Location = new Point(302, 118);
            this.label97.Name = "label97";
            this.label97.Size = new Size(164, 18);
            this.label97.TabIndex = 17;
            this.label97.Text = "①ライティング編　基本設定";
            //// 
            //// label98
            //// 
            this.label98.AutoSize = true;
            this.label98.Font = new Font("メイリオ", 13.8F, FontStyle.Bold, GraphicsUnit.Point, ((byte)(128)));
            this.label98.ForeColor = Color.Black;
            this.label98.Location = new Point(32, 17);
            this.label98.Name = "label98";
            this.label98.Size = new Size(659, 28);
            this.label98.TabIndex = 16;
            this.label98.Text = "パースレベルアップ講習［ライティング編］BELRETO21Ver6以前の方対象";
            //// 
            //// pb_PersLvupLight01
            //// 
            this.pb_PersLvupLight01.BackColor = Color.White;
            this.pb_PersLvupLight01.Cursor = Cursors.Hand;
            this.pb_PersLvupLight01.Image = (Image)resources.GetObject("pb_PersLvupLight01.Image");
            this.pb_PersLvupLight01.Location = new Point(38, 116);
            this.pb_PersLvupLight01.Name = "pb_PersLvupLight01";
            this.pb_PersLvupLight01.Size = new Size(232, 148);
            this.pb_PersLvupLight01.SizeMode = PictureBoxSizeMode.Zoom;
            this.pb_PersLvupLight01.TabIndex = NewIconDays;
            this.pb_PersLvupLight01.TabStop = false;
            this.pb_PersLvupLight01.Click += new System.EventHandler(this.pb_Click);
        }
    }
}

namespace PelbeZo
{
    public partial class FormMain : System.Windows.Forms.Form
    {
		/// <summary>
		/// 設計件パート7
		/// </summary>
		void InitializeComponentPart7()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormMain));
            // 
            // label48
            // 
            this.label48.Size = new System.Drawing.Size(297, 28);
            this.label48.TabIndex = 12;
            this.label48.Text = "プレミアムセミナーラインナップ\r\n";
            // 
            // label56
            // 
            this.label56.AutoSize = true;
            this.label56.Location = new System.Drawing.Point(30, 957);
            this.label56.Name = "label56";
            this.label56.Size = new System.Drawing.Size(524, 18);
            this.label56.TabIndex = 11;
            this.label56.Text = "③実際に練習してみよう！と思った時は練習用データをダウンロードしてご利用いただけます。";
            this.label56.Visible = false;
            // 
            // label55
            // 
            this.label55.AutoSize = true;
            this.label55.Location = new System.Drawing.Point(45, 935);
            this.label55.Name = "label55";
            this.label55.Size = new System.Drawing.Size(740, 18);
            this.label55.TabIndex = 10;
            this.label55.Text = "必要に応じて、マニュアルをダウンロードしていただき、印刷したりダブレットなど、他の端末からご覧いただくとわかりやすいです。\r\n";
            this.label55.Visible = false;
            // 
            // label54
            // 
            this.label54.AutoSize = true;
            this.label54.Location = new System.Drawing.Point(26, 906);
            this.label54.Name = "label54";
            this.label54.Size = new System.Drawing.Size(332, 18);
            this.label54.TabIndex = 9;
            this.label54.Text = "②マニュアル配信と練習用データの配信を行っております。";
            this.label54.Visible = false;
            // 
            // label51
            // 
            this.label51.AutoSize = true;
            this.label51.Location = new System.Drawing.Point(26, 875);
            this.label51.Name = "label51";
            this.label51.Size = new System.Drawing.Size(284, 18);
            this.label51.TabIndex = 7;
            this.label51.Text = "①下記よりご覧になりたい講習をご確認ください。";
            this.label51.Visible = false;
            // 
            // label52
            // 
            this.label52.AutoSize = true;
            this.label52.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label52.ForeColor = System.Drawing.Color.Black;
            this.label52.Location = new System.Drawing.Point(390, 842);
            this.label52.Name = "label52";
            this.label52.Size = new System.Drawing.Size(278, 28);
            this.label52.TabIndex = 6;
            this.label52.Text = "プレミアムセミナーの活用方法";
            this.label52.Visible = false;
            // 
            // panel22
            // 
            this.panel22.BackColor = System.Drawing.Color.Pink;
            this.panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel22.Controls.Add(this.btnMovie_PBkousyu);
            this.panel22.Controls.Add(this.label82);
            this.panel22.Controls.Add(this.label83);
            this.panel22.Controls.Add(this.label84);
            this.panel22.Controls.Add(this.pictureBox_PBkousyu);
            this.panel22.Location = new System.Drawing.Point(252, 3490);
            this.panel22.Name = "panel22";
            this.panel22.Size = new System.Drawing.Size(927, 219);
            this.panel22.TabIndex = 30;
            this.panel22.Visible = false;
            // 
            // btnMovie_PBkousyu
            // 
            this.btnMovie_PBkousyu.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_PBkousyu.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_PBkousyu.ForeColor = System.Drawing.Color.White;
            this.btnMovie_PBkousyu.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_PBkousyu.Name = "btnMovie_PBkousyu";
            this.btnMovie_PBkousyu.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_PBkousyu.TabIndex = 299;
            this.btnMovie_PBkousyu.Text = "動画詳細へ";
            this.btnMovie_PBkousyu.UseVisualStyleBackColor = false;
            this.btnMovie_PBkousyu.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label82
            // 
            this.label82.AutoSize = true;
            this.label82.Location = new System.Drawing.Point(302, 172);
            this.label82.Name = "label82";
            this.label82.Size = new System.Drawing.Size(245, 18);
            this.label82.TabIndex = 18;
            this.label82.Text = "対象ソフト：RIKプレゼン、プレゼンボード";
            // 
            // label83
            // 
            this.label83.AutoSize = true;
            this.label83.Location = new System.Drawing.Point(302, 58);
            this.label83.Name = "label83";
            this.label83.Size = new System.Drawing.Size(428, 36);
            this.label83.TabIndex = 17;
            this.label83.Text = "写真などを盛り込んだ、ステキな提案書を作成してみませんか？\r\nテンプレートを保存できる為、レイアウトの  スピードUPにもつながります。";
            // 
            // label84
            // 
            this.label84.AutoSize = true;
            this.label84.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label84.ForeColor = System.Drawing.Color.Black;
            this.label84.Location = new System.Drawing.Point(32, 17);
            this.label84.Name = "label84";
            this.label84.Size = new System.Drawing.Size(297, 28);
            this.label84.TabIndex = 16;
            this.label84.Text = "プレゼンボード講習［基本操作］";
            // 
            // pictureBox_PBkousyu
            // 
            this.pictureBox_PBkousyu.BackColor = System.Drawing.Color.White;
            this.pictureBox_PBkousyu.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_PBkousyu.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_PBkousyu.Image")));
            this.pictureBox_PBkousyu.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_PBkousyu.Name = "pictureBox_PBkousyu";
            this.pictureBox_PBkousyu.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_PBkousyu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_PBkousyu.TabIndex = 5;
            this.pictureBox_PBkousyu.TabStop = false;
            this.pictureBox_PBkousyu.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel21
            // 
            this.panel21.BackColor = System.Drawing.Color.White;
            this.panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel21.Controls.Add(this.btnMovie_VSkousyu);
            this.panel21.Controls.Add(this.label79);
            this.panel21.Controls.Add(this.label80);
            this.panel21.Controls.Add(this.label81);
            this.panel21.Controls.Add(this.pictureBox_VSkousyu);
            this.panel21.Location = new System.Drawing.Point(252, 3342);
            this.panel21.Name = "panel21";
            this.panel21.Size = new System.Drawing.Size(927, 219);
            this.panel21.TabIndex = 29;
            this.panel21.Visible = false;
            // 
            // btnMovie_VSkousyu
            // 
            this.btnMovie_VSkousyu.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_VSkousyu.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_VSkousyu.ForeColor = System.Drawing.Color.White;
            this.btnMovie_VSkousyu.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_VSkousyu.Name = "btnMovie_VSkousyu";
            this.btnMovie_VSkousyu.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_VSkousyu.TabIndex = 299;
            this.btnMovie_VSkousyu.Text = "動画詳細へ";
            this.btnMovie_VSkousyu.UseVisualStyleBackColor = false;
            this.btnMovie_VSkousyu.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label79
            // 
            this.label79.AutoSize = true;
            this.label79.Location = new System.Drawing.Point(302, 172);
            this.label79.Name = "label79";
            this.label79.Size = new System.Drawing.Size(292, 18);
            this.label79.TabIndex = 18;
            this.label79.Text = "対象ソフト：BELRETO　Ver.4～Ver.8  、ViewSTYLE\r\n";
            // 
            // label80
            // 
            this.label80.AutoSize = true;
            this.label80.Location = new System.Drawing.Point(302, 58);
            this.label80.Name = "label80";
            this.label80.Size = new System.Drawing.Size(488, 54);
            this.label80.TabIndex = 17;
            this.label80.Text = "ViewSTYLEの基本操作から応用設定までをしっかり学んで、圧倒的なプレゼン力を\r\n身につけましょう。様々なシミュレーション機能を、パース・動画作成にフルに活用する\r\n方法をご紹介します。\r\n";
            // 
            // label81
            // 
            this.label81.AutoSize = true;
            this.label81.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label81.ForeColor = System.Drawing.Color.Black;
            this.label81.Location = new System.Drawing.Point(32, 17);
            this.label81.Name = "label81";
            this.label81.Size = new System.Drawing.Size(351, 28);
            this.label81.TabIndex = 16;
            this.label81.Text = "ViewSTYLE講習［基本から応用まで］";
            // 
            // pictureBox_VSkousyu
            // 
            this.pictureBox_VSkousyu.BackColor = System.Drawing.Color.White;
            this.pictureBox_VSkousyu.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_VSkousyu.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_VSkousyu.Image")));
            this.pictureBox_VSkousyu.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_VSkousyu.Name = "pictureBox_VSkousyu";
            this.pictureBox_VSkousyu.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_VSkousyu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_VSkousyu.TabIndex = 5;
            this.pictureBox_VSkousyu.TabStop = false;
            this.pictureBox_VSkousyu.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel20
            // 
            this.panel20.BackColor = System.Drawing.Color.Pink;
            this.panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel20.Controls.Add(this.btnMovie_RCphotgousei);
            this.panel20.Controls.Add(this.label76);
            this.panel20.Controls.Add(this.label77);
            this.panel20.Controls.Add(this.label78);
            this.panel20.Controls.Add(this.pictureBox_RCphotgousei);
            this.panel20.Location = new System.Drawing.Point(252, 3192);
            this.panel20.Name = "panel20";
            this.panel20.Size = new System.Drawing.Size(927, 219);
            this.panel20.TabIndex = 28;
            this.panel20.Visible = false;
            // 
            // btnMovie_RCphotgousei
            // 
            this.btnMovie_RCphotgousei.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_RCphotgousei.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_RCphotgousei.ForeColor = System.Drawing.Color.White;
            this.btnMovie_RCphotgousei.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_RCphotgousei.Name = "btnMovie_RCphotgousei";
            this.btnMovie_RCphotgousei.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_RCphotgousei.TabIndex = 299;
            this.btnMovie_RCphotgousei.Text = "動画詳細へ";
            this.btnMovie_RCphotgousei.UseVisualStyleBackColor = false;
            this.btnMovie_RCphotgousei.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label76
            // 
            this.label76.AutoSize = true;
            this.label76.Location = new System.Drawing.Point(302, 172);
            this.label76.Name = "label76";
            this.label76.Size = new System.Drawing.Size(206, 18);
            this.label76.TabIndex = 18;
            this.label76.Text = "対象ソフト：BELRETO　Ver.5～Ver.9";
            // 
            // label77
            // 
            this.label77.AutoSize = true;
            this.label77.Location = new System.Drawing.Point(302, 58);
            this.label77.Name = "label77";
            this.label77.Size = new System.Drawing.Size(440, 54);
            this.label77.TabIndex = 17;
            this.label77.Text = "提案の速さがカギの初期提案に、現場写真からすぐにイメージパースを作れば\r\n提案までの時間を短縮できます。スピード提案にもってこいの写真合成で、何も\r\nないところからの劇的変化を印象付けましょう。";
            // 
            // label78
            // 
            this.label78.AutoSize = true;
            this.label78.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label78.ForeColor = System.Drawing.Color.Black;
            this.label78.Location = new System.Drawing.Point(32, 17);
            this.label78.Name = "label78";
            this.label78.Size = new System.Drawing.Size(225, 28);
            this.label78.TabIndex = 16;
            this.label78.Text = "BELRETO　写真合成講習";
            // 
            // pictureBox_RCphotgousei
            // 
            this.pictureBox_RCphotgousei.BackColor = System.Drawing.Color.White;
            this.pictureBox_RCphotgousei.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_RCphotgousei.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_RCphotgousei.Image")));
            this.pictureBox_RCphotgousei.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_RCphotgousei.Name = "pictureBox_RCphotgousei";
            this.pictureBox_RCphotgousei.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_RCphotgousei.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_RCphotgousei.TabIndex = 5;
            this.pictureBox_RCphotgousei.TabStop = false;
            this.pictureBox_RCphotgousei.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel19
            // 
            this.panel19.BackColor = System.Drawing.Color.White;
            this.panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel19.Controls.Add(this.btnMovie_Tatemonokousyu);
            this.panel19.Controls.Add(this.label73);
            this.panel19.Controls.Add(this.label74);
            this.panel19.Controls.Add(this.label75);
            this.panel19.Controls.Add(this.pictureBox_Tatemonokousyu);
            this.panel19.Location = new System.Drawing.Point(252, 2944);
            this.panel19.Name = "panel19";
            this.panel19.Size = new System.Drawing.Size(927, 219);
            this.panel19.TabIndex = 27;
            this.panel19.Visible = false;
            // 
            // btnMovie_Tatemonokousyu
            // 
            this.btnMovie_Tatemonokousyu.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_Tatemonokousyu.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_Tatemonokousyu.ForeColor = System.Drawing.Color.White;
            this.btnMovie_Tatemonokousyu.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_Tatemonokousyu.Name = "btnMovie_Tatemonokousyu";
            this.btnMovie_Tatemonokousyu.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_Tatemonokousyu.TabIndex = 299;
            this.btnMovie_Tatemonokousyu.Text = "動画詳細へ";
            this.btnMovie_Tatemonokousyu.UseVisualStyleBackColor = false;
            this.btnMovie_Tatemonokousyu.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label73
            // 
            this.label73.AutoSize = true;
            this.label73.Location = new System.Drawing.Point(302, 172);
            this.label73.Name = "label73";
            this.label73.Size = new System.Drawing.Size(206, 18);
            this.label73.TabIndex = 18;
            this.label73.Text = "対象ソフト：BELRETO　Ver.4～Ver.9";
            // 
            // label74
            // 
            this.label74.AutoSize = true;
            this.label74.Location = new System.Drawing.Point(302, 58);
            this.label74.Name = "label74";
            this.label74.Size = new System.Drawing.Size(488, 72);
            this.label74.TabIndex = 17;
            this.label74.Text = "意外と簡単な建物の描き方のテクニックを学びます。\r\n建物の入ったリアルな図面で、より説得力のある提案が実現します。 基本的な作図の\r\n流れから屋根の描き方、ソーラーパネルなどの建物付帯、その他入力する際に知っておく\r\nと便利なテクニック。また建物データの連携などを順にご紹介します。";
            // 
            // label75
            // 
            this.label75.AutoSize = true;
            this.label75.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label75.ForeColor = System.Drawing.Color.Black;
            this.label75.Location = new System.Drawing.Point(32, 17);
            this.label75.Name = "label75";
            this.label75.Size = new System.Drawing.Size(297, 28);
            this.label75.TabIndex = 16;
            this.label75.Text = "建物作図講習［基本～応用まで］";
            // 
            // pictureBox_Tatemonokousyu
            // 
            this.pictureBox_Tatemonokousyu.BackColor = System.Drawing.Color.White;
            this.pictureBox_Tatemonokousyu.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_Tatemonokousyu.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_Tatemonokousyu.Image")));
            this.pictureBox_Tatemonokousyu.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_Tatemonokousyu.Name = "pictureBox_Tatemonokousyu";
            this.pictureBox_Tatemonokousyu.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_Tatemonokousyu.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_Tatemonokousyu.TabIndex = 5;
            this.pictureBox_Tatemonokousyu.TabStop = false;
            this.pictureBox_Tatemonokousyu.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel18
            // 
            this.panel18.BackColor = System.Drawing.Color.Pink;
            this.panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel18.Controls.Add(this.btnMovie_RCcm4D);
            this.panel18.Controls.Add(this.label70);
            this.panel18.Controls.Add(this.label71);
            this.panel18.Controls.Add(this.label72);
            this.panel18.Controls.Add(this.pictureBox_RCcm4D);
            this.panel18.Location = new System.Drawing.Point(252, 2697);
            this.panel18.Name = "panel18";
            this.panel18.Size = new System.Drawing.Size(927, 219);
            this.panel18.TabIndex = 26;
            this.panel18.Visible = false;
            // 
            // btnMovie_RCcm4D
            // 
            this.btnMovie_RCcm4D.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_RCcm4D.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_RCcm4D.ForeColor = System.Drawing.Color.White;
            this.btnMovie_RCcm4D.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_RCcm4D.Name = "btnMovie_RCcm4D";
            this.btnMovie_RCcm4D.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_RCcm4D.TabIndex = 299;
            this.btnMovie_RCcm4D.Text = "動画詳細へ";
            this.btnMovie_RCcm4D.UseVisualStyleBackColor = false;
            this.btnMovie_RCcm4D.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label70
            // 
            this.label70.AutoSize = true;
            this.label70.Location = new System.Drawing.Point(302, 172);
            this.label70.Name = "label70";
            this.label70.Size = new System.Drawing.Size(206, 18);
            this.label70.TabIndex = 18;
            this.label70.Text = "対象ソフト：BELRETO　Ver.7～Ver.9";
            // 
            // label71
            // 
            this.label71.AutoSize = true;
            this.label71.Location = new System.Drawing.Point(302, 58);
            this.label71.Name = "label71";
            this.label71.Size = new System.Drawing.Size(440, 54);
            this.label71.TabIndex = 17;
            this.label71.Text = "BELRETO7から搭載されたレンダリングエンジン“CINEMA4D”によって、\r\nRIKCADの表現の幅は格段に広がりました。講習では、基本的な設定方法から\r\n「夜パース」などシーンごとの個別設定の方法などを分かりやすく解説します。\r\n";
            // 
            // label72
            // 
            this.label72.AutoSize = true;
            this.label72.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label72.ForeColor = System.Drawing.Color.Black;
            this.label72.Location = new System.Drawing.Point(32, 17);
            this.label72.Name = "label72";
            this.label72.Size = new System.Drawing.Size(397, 28);
            this.label72.TabIndex = 16;
            this.label72.Text = "BELRETO レンダリング講習［CINEMA4D］";
            // 
            // pictureBox_RCcm4D
            // 
            this.pictureBox_RCcm4D.BackColor = System.Drawing.Color.White;
            this.pictureBox_RCcm4D.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_RCcm4D.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_RCcm4D.Image")));
            this.pictureBox_RCcm4D.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_RCcm4D.Name = "pictureBox_RCcm4D";
            this.pictureBox_RCcm4D.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_RCcm4D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_RCcm4D.TabIndex = 5;
            this.pictureBox_RCcm4D.TabStop = false;
            this.pictureBox_RCcm4D.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel16
            // 
            this.panel16.BackColor = System.Drawing.Color.Pink;
            this.panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel16.Controls.Add(this.btnMovie_ParsLvupLT);
            this.panel16.Controls.Add(this.label64);
            this.panel16.Controls.Add(this.label65);
            this.panel16.Controls.Add(this.label66);
            this.panel16.Controls.Add(this.pictureBox_ParsLvupLT);
            this.panel16.Location = new System.Drawing.Point(252, 2202);
            this.panel16.Name = "panel16";
            this.panel16.Size = new System.Drawing.Size(927, 219);
            this.panel16.TabIndex = 24;
            this.panel16.Visible = false;
            // 
            // btnMovie_ParsLvupLT
            // 
            this.btnMovie_ParsLvupLT.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_ParsLvupLT.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_ParsLvupLT.ForeColor = System.Drawing.Color.White;
            this.btnMovie_ParsLvupLT.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_ParsLvupLT.Name = "btnMovie_ParsLvupLT";
            this.btnMovie_ParsLvupLT.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_ParsLvupLT.TabIndex = 299;
            this.btnMovie_ParsLvupLT.Text = "動画詳細へ";
            this.btnMovie_ParsLvupLT.UseVisualStyleBackColor = false;
            this.btnMovie_ParsLvupLT.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label64
            // 
            this.label64.AutoSize = true;
            this.label64.Location = new System.Drawing.Point(302, 172);
            this.label64.Name = "label64";
            this.label64.Size = new System.Drawing.Size(206, 18);
            this.label64.TabIndex = 18;
            this.label64.Text = "対象ソフト：BELRETO　Ver.4～Ver.6";
            // 
            // label65
            // 
            this.label65.AutoSize = true;
            this.label65.Location = new System.Drawing.Point(302, 58);
            this.label65.Name = "label65";
            this.label65.Size = new System.Drawing.Size(482, 72);
            this.label65.TabIndex = 17;
            this.label65.Text = "ライティングパースに挑戦したい、もっとよく知りたい。\r\nそんな方にぴったりの講習です。照明の設定からレンダリング設定、\r\n効果的な光源の配置、レンズフレアまでご紹介。またViewSTYLEによる夜パース作成も\r\n体験いただけます。\r\n";
            // 
            // label66
            // 
            this.label66.AutoSize = true;
            this.label66.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label66.ForeColor = System.Drawing.Color.Black;
            this.label66.Location = new System.Drawing.Point(32, 17);
            this.label66.Name = "label66";
            this.label66.Size = new System.Drawing.Size(392, 28);
            this.label66.TabIndex = 16;
            this.label66.Text = "パースレベルアップ講習［ライティング編］";
            // 
            // pictureBox_ParsLvupLT
            // 
            this.pictureBox_ParsLvupLT.BackColor = System.Drawing.Color.White;
            this.pictureBox_ParsLvupLT.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_ParsLvupLT.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_ParsLvupLT.Image")));
            this.pictureBox_ParsLvupLT.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_ParsLvupLT.Name = "pictureBox_ParsLvupLT";
            this.pictureBox_ParsLvupLT.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_ParsLvupLT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_ParsLvupLT.TabIndex = 5;
            this.pictureBox_ParsLvupLT.TabStop = false;
            this.pictureBox_ParsLvupLT.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel32
            // 
            this.panel32.BackColor = System.Drawing.Color.Pink;
            this.panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel32.Controls.Add(this.btnMorfPracticDL);
            this.panel32.Controls.Add(this.label202);
            this.panel32.Controls.Add(this.btnMorfManualDL);
            this.panel32.Controls.Add(this.label203);
            this.panel32.Controls.Add(this.label204);
            this.panel32.Controls.Add(this.pictureBox31);
            this.panel32.Location = new System.Drawing.Point(252, 1717);
            this.panel32.Name = "panel32";
            this.panel32.Size = new System.Drawing.Size(927, 219);
            this.panel32.TabIndex = 294;
            this.panel32.Visible = false;
            // 
            // btnMorfPracticDL
            // 
            this.btnMorfPracticDL.BackColor = System.Drawing.Color.Maroon;
            this.btnMorfPracticDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMorfPracticDL.ForeColor = System.Drawing.Color.White;
            this.btnMorfPracticDL.Location = new System.Drawing.Point(707, 162);
            this.btnMorfPracticDL.Name = "btnMorfPracticDL";
            this.btnMorfPracticDL.Size = new System.Drawing.Size(200, 39);
            this.btnMorfPracticDL.TabIndex = 297;
            this.btnMorfPracticDL.Text = "練習データダウンロード";
            this.btnMorfPracticDL.UseVisualStyleBackColor = false;
            this.btnMorfPracticDL.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // label202
            // 
            this.label202.AutoSize = true;
            this.label202.Location = new System.Drawing.Point(302, 172);
            this.label202.Name = "label202";
            this.label202.Size = new System.Drawing.Size(152, 18);
            this.label202.TabIndex = 18;
            this.label202.Text = "対象ソフト：BELRETO7～9";
            // 
            // btnMorfManualDL
            // 
            this.btnMorfManualDL.BackColor = System.Drawing.Color.Maroon;
            this.btnMorfManualDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMorfManualDL.ForeColor = System.Drawing.Color.White;
            this.btnMorfManualDL.Location = new System.Drawing.Point(497, 162);
            this.btnMorfManualDL.Name = "btnMorfManualDL";
            this.btnMorfManualDL.Size = new System.Drawing.Size(200, 39);
            this.btnMorfManualDL.TabIndex = 296;
            this.btnMorfManualDL.Text = "マニュアルダウンロード";
            this.btnMorfManualDL.UseVisualStyleBackColor = false;
            this.btnMorfManualDL.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label203
            // 
            this.label203.AutoSize = true;
            this.label203.Location = new System.Drawing.Point(302, 58);
            this.label203.Name = "label203";
            this.label203.Size = new System.Drawing.Size(452, 72);
            this.label203.TabIndex = 17;
            this.label203.Text = "BELRETO7から登場した“モルフツール”をご存知でしょうか？\r\nこれまで表現が難しかった築山・門柱・流木などの自然素材も、モルフツールなら\r\n自由に作成することができます！\r\nモルフツールの基本的な操作方法を学ぶことができる講習です。";
            // 
            // label204
            // 
            this.label204.AutoSize = true;
            this.label204.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label204.ForeColor = System.Drawing.Color.Black;
            this.label204.Location = new System.Drawing.Point(32, 17);
            this.label204.Name = "label204";
            this.label204.Size = new System.Drawing.Size(344, 28);
            this.label204.TabIndex = 16;
            this.label204.Text = "RIKCADレベルアップ講習 [モルフ編]";
            // 
            // pictureBox31
            // 
            this.pictureBox31.BackColor = System.Drawing.Color.White;
            this.pictureBox31.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox31.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox31.Image")));
            this.pictureBox31.Location = new System.Drawing.Point(38, 56);
            this.pictureBox31.Name = "pictureBox31";
            this.pictureBox31.Size = new System.Drawing.Size(232, 148);
            this.pictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox31.TabIndex = 5;
            this.pictureBox31.TabStop = false;
            // 
            // panel14
            // 
            this.panel14.BackColor = System.Drawing.Color.Pink;
            this.panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel14.Controls.Add(this.btnMovie_RCSpUp);
            this.panel14.Controls.Add(this.label60);
            this.panel14.Controls.Add(this.label59);
            this.panel14.Controls.Add(this.label58);
            this.panel14.Controls.Add(this.pictureBox_RCSpUp);
            this.panel14.Location = new System.Drawing.Point(252, 1231);
            this.panel14.Name = "panel14";
            this.panel14.Size = new System.Drawing.Size(927, 219);
            this.panel14.TabIndex = 20;
            this.panel14.Visible = false;
            // 
            // btnMovie_RCSpUp
            // 
            this.btnMovie_RCSpUp.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_RCSpUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_RCSpUp.ForeColor = System.Drawing.Color.White;
            this.btnMovie_RCSpUp.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_RCSpUp.Name = "btnMovie_RCSpUp";
            this.btnMovie_RCSpUp.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_RCSpUp.TabIndex = 298;
            this.btnMovie_RCSpUp.Text = "動画詳細へ";
            this.btnMovie_RCSpUp.UseVisualStyleBackColor = false;
            this.btnMovie_RCSpUp.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label60
            // 
            this.label60.AutoSize = true;
            this.label60.Location = new System.Drawing.Point(302, 172);
            this.label60.Name = "label60";
            this.label60.Size = new System.Drawing.Size(206, 18);
            this.label60.TabIndex = 18;
            this.label60.Text = "対象ソフト：BELRETO　Ver.4～Ver.9";
            // 
            // label59
            // 
            this.label59.AutoSize = true;
            this.label59.Location = new System.Drawing.Point(302, 58);
            this.label59.Name = "label59";
            this.label59.Size = new System.Drawing.Size(416, 72);
            this.label59.TabIndex = 17;
            this.label59.Text = "『作図にかかる時間を少しでも縮めたい！』\r\nCAD操作に慣れた頃、誰もがそう思うことでしょう。\r\nショートカットやお気に入り機能、補助線いらずの作図法、植栽セットなど\r\nスマートで効率的な作図法をご紹介します。\r\n";
            // 
            // label58
            // 
            this.label58.AutoSize = true;
            this.label58.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label58.ForeColor = System.Drawing.Color.Black;
            this.label58.Location = new System.Drawing.Point(32, 17);
            this.label58.Name = "label58";
            this.label58.Size = new System.Drawing.Size(282, 28);
            this.label58.TabIndex = 16;
            this.label58.Text = "BELRETO　スピードアップ講習";
            // 
            // pictureBox_RCSpUp
            // 
            this.pictureBox_RCSpUp.BackColor = System.Drawing.Color.White;
            this.pictureBox_RCSpUp.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_RCSpUp.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_RCSpUp.Image")));
            this.pictureBox_RCSpUp.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_RCSpUp.Name = "pictureBox_RCSpUp";
            this.pictureBox_RCSpUp.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_RCSpUp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_RCSpUp.TabIndex = 5;
            this.pictureBox_RCSpUp.TabStop = false;
            this.pictureBox_RCSpUp.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel17
            // 
            this.panel17.BackColor = System.Drawing.Color.White;
            this.panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel17.Controls.Add(this.btnMovie_ParsLvupRt);
            this.panel17.Controls.Add(this.label67);
            this.panel17.Controls.Add(this.label68);
            this.panel17.Controls.Add(this.label69);
            this.panel17.Controls.Add(this.pictureBox_ParsLvupRt);
            this.panel17.Location = new System.Drawing.Point(252, 2450);
            this.panel17.Name = "panel17";
            this.panel17.Size = new System.Drawing.Size(927, 219);
            this.panel17.TabIndex = 25;
            this.panel17.Visible = false;
            // 
            // btnMovie_ParsLvupRt
            // 
            this.btnMovie_ParsLvupRt.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_ParsLvupRt.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_ParsLvupRt.ForeColor = System.Drawing.Color.White;
            this.btnMovie_ParsLvupRt.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_ParsLvupRt.Name = "btnMovie_ParsLvupRt";
            this.btnMovie_ParsLvupRt.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_ParsLvupRt.TabIndex = 299;
            this.btnMovie_ParsLvupRt.Text = "動画詳細へ";
            this.btnMovie_ParsLvupRt.UseVisualStyleBackColor = false;
            this.btnMovie_ParsLvupRt.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label67
            // 
            this.label67.AutoSize = true;
            this.label67.Location = new System.Drawing.Point(302, 172);
            this.label67.Name = "label67";
            this.label67.Size = new System.Drawing.Size(209, 18);
            this.label67.TabIndex = 18;
            this.label67.Text = "対象ソフト：RIKプレゼン、レタッチ";
            // 
            // label68
            // 
            this.label68.AutoSize = true;
            this.label68.Location = new System.Drawing.Point(302, 58);
            this.label68.Name = "label68";
            this.label68.Size = new System.Drawing.Size(452, 72);
            this.label68.TabIndex = 17;
            this.label68.Text = "『パース加工＝絵画調』になっていませんか?\r\n様々なレタッチテクニックを使えば、ワンランク上のパースも夢ではありません。\r\nスケッチパースやピクチャスタンプの活用、オリジナルのテクスチャ登録の他、\r\n裏ワザも多数ご紹介します。";
            // 
            // label69
            // 
            this.label69.AutoSize = true;
            this.label69.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label69.ForeColor = System.Drawing.Color.Black;
            this.label69.Location = new System.Drawing.Point(32, 17);
            this.label69.Name = "label69";
            this.label69.Size = new System.Drawing.Size(354, 28);
            this.label69.TabIndex = 16;
            this.label69.Text = "パースレベルアップ講習［レタッチ編］\r\n";
            // 
            // pictureBox_ParsLvupRt
            // 
            this.pictureBox_ParsLvupRt.BackColor = System.Drawing.Color.White;
            this.pictureBox_ParsLvupRt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox_ParsLvupRt.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_ParsLvupRt.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_ParsLvupRt.Image")));
            this.pictureBox_ParsLvupRt.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_ParsLvupRt.Name = "pictureBox_ParsLvupRt";
            this.pictureBox_ParsLvupRt.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_ParsLvupRt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_ParsLvupRt.TabIndex = 5;
            this.pictureBox_ParsLvupRt.TabStop = false;
            this.pictureBox_ParsLvupRt.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel15
            // 
            this.panel15.BackColor = System.Drawing.Color.White;
            this.panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel15.Controls.Add(this.btnMovie_ParsLvupRC);
            this.panel15.Controls.Add(this.label61);
            this.panel15.Controls.Add(this.label62);
            this.panel15.Controls.Add(this.label63);
            this.panel15.Controls.Add(this.pictureBox_ParsLvupRC);
            this.panel15.Location = new System.Drawing.Point(252, 1478);
            this.panel15.Name = "panel15";
            this.panel15.Size = new System.Drawing.Size(927, 219);
            this.panel15.TabIndex = 22;
            this.panel15.Visible = false;
            // 
            // btnMovie_ParsLvupRC
            // 
            this.btnMovie_ParsLvupRC.BackColor = System.Drawing.Color.Maroon;
            this.btnMovie_ParsLvupRC.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnMovie_ParsLvupRC.ForeColor = System.Drawing.Color.White;
            this.btnMovie_ParsLvupRC.Location = new System.Drawing.Point(707, 162);
            this.btnMovie_ParsLvupRC.Name = "btnMovie_ParsLvupRC";
            this.btnMovie_ParsLvupRC.Size = new System.Drawing.Size(200, 39);
            this.btnMovie_ParsLvupRC.TabIndex = 299;
            this.btnMovie_ParsLvupRC.Text = "動画詳細へ";
            this.btnMovie_ParsLvupRC.UseVisualStyleBackColor = false;
            this.btnMovie_ParsLvupRC.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // label61
            // 
            this.label61.AutoSize = true;
            this.label61.Location = new System.Drawing.Point(302, 172);
            this.label61.Name = "label61";
            this.label61.Size = new System.Drawing.Size(206, 18);
            this.label61.TabIndex = 18;
            this.label61.Text = "対象ソフト：BELRETO　Ver.4～Ver.9";
            // 
            // label62
            // 
            this.label62.AutoSize = true;
            this.label62.Location = new System.Drawing.Point(302, 58);
            this.label62.Name = "label62";
            this.label62.Size = new System.Drawing.Size(464, 72);
            this.label62.TabIndex = 17;
            this.label62.Text = "パースの仕上がりに差をつけるRIKCADの作図テクニックを学びます。\r\n素材の選び方から植栽配置テクニック、アングル・レンダリング設定のほか、\r\nパースコンテスト受賞者やノーヴァスタッフが使っている裏ワザも多数ご紹介します。\r\n\r\n";
            // 
            // label63
            // 
            this.label63.AutoSize = true;
            this.label63.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label63.ForeColor = System.Drawing.Color.Black;
            this.label63.Location = new System.Drawing.Point(32, 17);
            this.label63.Name = "label63";
            this.label63.Size = new System.Drawing.Size(358, 28);
            this.label63.TabIndex = 16;
            this.label63.Text = "パースレベルアップ講習［RIKCAD編］";
            // 
            // pictureBox_ParsLvupRC
            // 
            this.pictureBox_ParsLvupRC.BackColor = System.Drawing.Color.White;
            this.pictureBox_ParsLvupRC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox_ParsLvupRC.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox_ParsLvupRC.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox_ParsLvupRC.Image")));
            this.pictureBox_ParsLvupRC.Location = new System.Drawing.Point(38, 56);
            this.pictureBox_ParsLvupRC.Name = "pictureBox_ParsLvupRC";
            this.pictureBox_ParsLvupRC.Size = new System.Drawing.Size(232, 148);
            this.pictureBox_ParsLvupRC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox_ParsLvupRC.TabIndex = 5;
            this.pictureBox_ParsLvupRC.TabStop = false;
            this.pictureBox_ParsLvupRC.Click += new System.EventHandler(this.pictureBox_MovieLineup_Click);
            // 
            // panel31
            // 
            this.panel31.BackColor = System.Drawing.Color.White;
            this.panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel31.Controls.Add(this.btnBenriPracticeDL);
            this.panel31.Controls.Add(this.btnBenriManualDL);
            this.panel31.Controls.Add(this.label199);
            this.panel31.Controls.Add(this.label200);
            this.panel31.Controls.Add(this.label201);
            this.panel31.Controls.Add(this.pictureBox30);
            this.panel31.Location = new System.Drawing.Point(252, 1965);
            this.panel31.Name = "panel31";
            this.panel31.Size = new System.Drawing.Size(927, 219);
            this.panel31.TabIndex = 295;
            this.panel31.Visible = false;
            // 
            // btnBenriPracticeDL
            // 
            this.btnBenriPracticeDL.BackColor = System.Drawing.Color.Maroon;
            this.btnBenriPracticeDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnBenriPracticeDL.ForeColor = System.Drawing.Color.White;
            this.btnBenriPracticeDL.Location = new System.Drawing.Point(707, 162);
            this.btnBenriPracticeDL.Name = "btnBenriPracticeDL";
            this.btnBenriPracticeDL.Size = new System.Drawing.Size(200, 39);
            this.btnBenriPracticeDL.TabIndex = 301;
            this.btnBenriPracticeDL.Text = "練習データダウンロード";
            this.btnBenriPracticeDL.UseVisualStyleBackColor = false;
            this.btnBenriPracticeDL.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btnBenriManualDL
            // 
            this.btnBenriManualDL.BackColor = System.Drawing.Color.Maroon;
            this.btnBenriManualDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btnBenriManualDL.ForeColor = System.Drawing.Color.White;
            this.btnBenriManualDL.Location = new System.Drawing.Point(497, 162);
            this.btnBenriManualDL.Name = "btnBenriManualDL";
            this.btnBenriManualDL.Size = new System.Drawing.Size(200, 39);
            this.btnBenriManualDL.TabIndex = 300;
            this.btnBenriManualDL.Text = "マニュアルダウンロード";
            this.btnBenriManualDL.UseVisualStyleBackColor = false;
            this.btnBenriManualDL.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label199
            // 
            this.label199.AutoSize = true;
            this.label199.Location = new System.Drawing.Point(302, 172);
            this.label199.Name = "label199";
            this.label199.Size = new System.Drawing.Size(152, 18);
            this.label199.TabIndex = 18;
            this.label199.Text = "対象ソフト：BELRETO8～9";
            // 
            // label200
            // 
            this.label200.AutoSize = true;
            this.label200.Location = new System.Drawing.Point(302, 58);
            this.label200.Name = "label200";
            this.label200.Size = new System.Drawing.Size(584, 54);
            this.label200.TabIndex = 17;
            this.label200.Text = "効率よく平面図の仕上げができる機能や、オリジナル部材の取り込み方法、\r\nRIK社員が使っている便利機能など、BELRETO9の機能を最大限に活用できる便利機能を集めてみました。\r\n普段決まった機能しか使わない方、効率的な作図方法をお探しの方、お悩みが解消出来るかもしれません！";
            // 
            // label201
            // 
            this.label201.AutoSize = true;
            this.label201.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label201.ForeColor = System.Drawing.Color.Black;
            this.label201.Location = new System.Drawing.Point(32, 17);
            this.label201.Name = "label201";
            this.label201.Size = new System.Drawing.Size(519, 28);
            this.label201.TabIndex = 16;
            this.label201.Text = "RIKCADレベルアップ講習 [RIKCADで使える便利機能編]";
            // 
            // pictureBox30
            // 
            this.pictureBox30.BackColor = System.Drawing.Color.White;
            this.pictureBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox30.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox30.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox30.Image")));
            this.pictureBox30.Location = new System.Drawing.Point(38, 56);
            this.pictureBox30.Name = "pictureBox30";
            this.pictureBox30.Size = new System.Drawing.Size(232, 148);
            this.pictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox30.TabIndex = 5;
            this.pictureBox30.TabStop = false;
            // 
            // label258
            // 
            this.label258.AutoSize = true;
            this.label258.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label258.ForeColor = System.Drawing.Color.Black;
            this.label258.Location = new System.Drawing.Point(391, 25);
            this.label258.Name = "label258";
            this.label258.Size = new System.Drawing.Size(700, 69);
            this.label258.TabIndex = 317;
            this.label258.Text = "新型コロナウイルス感染拡大防止のため、ご訪問や各ショールームでの講習開催を縮小しております。\r\n講習をお急ぎのお客様はオンラインでのマンツーマン講習を随時開催しております。\r\nこちら→からお申し込みください。";
            this.label258.Visible = false;
            // 
            // panel_MovieList
            // 
            this.panel_MovieList.AutoScroll = true;
            this.panel_MovieList.BackColor = System.Drawing.SystemColors.Control;
            this.panel_MovieList.Controls.Add(this.panel30);
            this.panel_MovieList.Controls.Add(this.panel29);
            this.panel_MovieList.Controls.Add(this.panel27);
            this.panel_MovieList.Controls.Add(this.pictureBox47);
            this.panel_MovieList.Controls.Add(this.panel28);
            this.panel_MovieList.Controls.Add(this.panelphot);
            this.panel_MovieList.Controls.Add(this.panel26);
            this.panel_MovieList.Controls.Add(this.panel25);
            this.panel_MovieList.Controls.Add(this.panel24);
            this.panel_MovieList.Controls.Add(this.panel23);
            this.panel_MovieList.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel_MovieList.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.panel_MovieList.Location = new System.Drawing.Point(0, 0);
            this.panel_MovieList.Name = "panel_MovieList";
            this.panel_MovieList.Size = new System.Drawing.Size(1056, 611);
            this.panel_MovieList.TabIndex = 305;
            this.panel_MovieList.Scroll += new System.Windows.Forms.ScrollEventHandler(this.panel_MovieList_Scroll);
            // 
            // panel30
            // 
            this.panel30.BackColor = System.Drawing.Color.Lavender;
            this.panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel30.Controls.Add(this.label195);
            this.panel30.Controls.Add(this.label196);
            this.panel30.Controls.Add(this.label197);
            this.panel30.Controls.Add(this.pb_PersLvupBELRETO06);
            this.panel30.Controls.Add(this.label189);
            this.panel30.Controls.Add(this.label190);
            this.panel30.Controls.Add(this.label191);
            this.panel30.Controls.Add(this.pb_PersLvupBELRETO05);
            this.panel30.Controls.Add(this.label192);
            this.panel30.Controls.Add(this.label193);
            this.panel30.Controls.Add(this.label194);
            this.panel30.Controls.Add(this.pb_PersLvupBELRETO04);
            this.panel30.Controls.Add(this.btPersLvupBELRETO_PracticeDL);
            this.panel30.Controls.Add(this.label171);
            this.panel30.Controls.Add(this.label173);
            this.panel30.Controls.Add(this.label174);
            this.panel30.Controls.Add(this.pb_PersLvupBELRETO03);
            this.panel30.Controls.Add(this.label182);
            this.panel30.Controls.Add(this.label183);
            this.panel30.Controls.Add(this.label184);
            this.panel30.Controls.Add(this.pb_PersLvupBELRETO02);
            this.panel30.Controls.Add(this.label185);
            this.panel30.Controls.Add(this.btPersLvupBELRETO_ManualDL);
            this.panel30.Controls.Add(this.label186);
            this.panel30.Controls.Add(this.label187);
            this.panel30.Controls.Add(this.label188);
            this.panel30.Controls.Add(this.pb_PersLvupBELRETO01);
            this.panel30.Location = new System.Drawing.Point(69, 547);
            this.panel30.Name = "panel30";
            this.panel30.Size = new System.Drawing.Size(927, 1257);
            this.panel30.TabIndex = 30;
            // 
            // label195
            // 
            this.label195.AutoSize = true;
            this.label195.Location = new System.Drawing.Point(304, 1019);
            this.label195.Name = "label195";
            this.label195.Size = new System.Drawing.Size(501, 36);
            this.label195.TabIndex = 52;
            this.label195.Text = "内容 : レンダリング設定でごつごつ感を表現、テクスチャを設定（バンプマッピング効果）\r\n背景画像の位置を調整する、パースの画像サイズを変更する、スケッチレンダリング";
            // 
            // label196
            // 
            this.label196.AutoSize = true;
            this.label196.Location = new System.Drawing.Point(304, 1067);
            this.label196.Name = "label196";
            this.label196.Size = new System.Drawing.Size(253, 54);
            this.label196.TabIndex = 51;
            this.label196.Text = "マニュアル　P　25　～　P　30\r\n練習データ　9.自然素材をよりリアルに.mod\r\n再生時間：11分";
            // 
            // label197
            // 
            this.label197.AutoSize = true;
            this.label197.Location = new System.Drawing.Point(304, 992);
            this.label197.Name = "label197";
            this.label197.Size = new System.Drawing.Size(445, 18);
            this.label197.TabIndex = 50;
            this.label197.Text = "⑥パースレベルアップ講習RIKCAD編6（サブポリゴン変位、バンプ、背景画像）";
            // 
            // pb_PersLvupBELRETO06
            // 
            this.pb_PersLvupBELRETO06.BackColor = System.Drawing.Color.White;
            this.pb_PersLvupBELRETO06.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pb_PersLvupBELRETO06.Image = ((System.Drawing.Image)(resources.GetObject("pb_PersLvupBELRETO06.Image")));
            this.pb_PersLvupBELRETO06.Location = new System.Drawing.Point(40, 990);
            this.pb_PersLvupBELRETO06.Name = "pb_PersLvupBELRETO06";
            this.pb_PersLvupBELRETO06.Size = new System.Drawing.Size(232, 148);
            this.pb_PersLvupBELRETO06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pb_PersLvupBELRETO06.TabIndex = 49;
            this.pb_PersLvupBELRETO06.TabStop = false;
            this.pb_PersLvupBELRETO06.Click += new System.EventHandler(this.pb_Click);
            // 
            // label189
            // 
            this.label189.AutoSize = true;
            this.label189.Location = new System.Drawing.Point(305, 847);
            this.label189.Name = "label189";
            this.label189.Size = new System.Drawing.Size(452, 36);
            this.label189.TabIndex = 48;
            this.label189.Text = "内容 : アングル作成のポイント！\r\n　　　全体パース・部分パースの効果的なアングル作成について、太陽高度の設定";
            // 
            // label190
            // 
            this.label190.AutoSize = true;
            this.label190.Location = new System.Drawing.Point(305, 895);
            this.label190.Name = "label190";
            this.label190.Size = new System.Drawing.Size(366, 54);
            this.label190.TabIndex = 47;
            this.label190.Text = "マニュアル　P　17　～　P　24\r\n練習データ　7-1.アングル作成のポイント.mod、8.光を操る.mod\r\n再生時間：13分";
            // 
            // label191
            // 
            this.label191.AutoSize = true;
            this.label191.Location = new System.Drawing.Point(305, 820);
            this.label191.Name = "label191";
            this.label191.Size = new System.Drawing.Size(361, 18);
            this.label191.TabIndex = 46;
            this.label191.Text = "⑤パースレベルアップ講習RIKCAD編5（アングル、部分パース）";
            // 
            // pb_PersLvupBELRETO05
            // 
            this.pb_PersLvupBELRETO05.BackColor = System.Drawing.Color.White;
            this.pb_PersLvupBELRETO05.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pb_PersLvupBELRETO05.Image = ((System.Drawing.Image)(resources.GetObject("pb_PersLvupBELRETO05.Image")));
            this.pb_PersLvupBELRETO05.Location = new System.Drawing.Point(41, 818);
            this.pb_PersLvupBELRETO05.Name = "pb_PersLvupBELRETO05";
            this.pb_PersLvupBELRETO05.Size = new System.Drawing.Size(232, 148);
            this.pb_PersLvupBELRETO05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pb_PersLvupBELRETO05.TabIndex = 45;
            this.pb_PersLvupBELRETO05.TabStop = false;
            this.pb_PersLvupBELRETO05.Click += new System.EventHandler(this.pb_Click);
            // 
            // label192
            // 
            this.label192.AutoSize = true;
            this.label192.Location = new System.Drawing.Point(304, 675);
            this.label192.Name = "label192";
            this.label192.Size = new System.Drawing.Size(381, 36);
            this.label192.TabIndex = 44;
            this.label192.Text = "内容 : テクスチャの透過率を変更する\r\n　　　テクスチャのサイズを変更する（300角タイルを300×600へ）";
            // 
            // label193
            // 
            this.label193.AutoSize = true;
            this.label193.Location = new System.Drawing.Point(304, 720);
            this.label193.Name = "label193";
            this.label193.Size = new System.Drawing.Size(325, 54);
            this.label193.TabIndex = 43;
            this.label193.Text = "マニュアル　P　13　～　P　16\r\n練習データ　5-6.テクスチャの透過率・サイズの変更.mod\r\n再生時間：7分　30秒";
            // 
            // label194
            // 
            this.label194.AutoSize = true;
            this.label194.Location = new System.Drawing.Point(304, 645);
            this.label194.Name = "label194";
            this.label194.Size = new System.Drawing.Size(361, 18);
            this.label194.TabIndex = 42;
            this.label194.Text = "④パースレベルアップ講習RIKCAD編4（材料編集、透過率変更）";
            // 
            // pb_PersLvupBELRETO04
            // 
            this.pb_PersLvupBELRETO04.BackColor = System.Drawing.Color.White;
            this.pb_PersLvupBELRETO04.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pb_PersLvupBELRETO04.Image = ((System.Drawing.Image)(resources.GetObject("pb_PersLvupBELRETO04.Image")));
            this.pb_PersLvupBELRETO04.Location = new System.Drawing.Point(40, 643);
            this.pb_PersLvupBELRETO04.Name = "pb_PersLvupBELRETO04";
            this.pb_PersLvupBELRETO04.Size = new System.Drawing.Size(232, 148);
            this.pb_PersLvupBELRETO04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pb_PersLvupBELRETO04.TabIndex = 41;
            this.pb_PersLvupBELRETO04.TabStop = false;
            this.pb_PersLvupBELRETO04.Click += new System.EventHandler(this.pb_Click);
            // 
            // btPersLvupBELRETO_PracticeDL
            // 
            this.btPersLvupBELRETO_PracticeDL.BackColor = System.Drawing.Color.Maroon;
            this.btPersLvupBELRETO_PracticeDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPersLvupBELRETO_PracticeDL.ForeColor = System.Drawing.Color.White;
            this.btPersLvupBELRETO_PracticeDL.Location = new System.Drawing.Point(324, 60);
            this.btPersLvupBELRETO_PracticeDL.Name = "btPersLvupBELRETO_PracticeDL";
            this.btPersLvupBELRETO_PracticeDL.Size = new System.Drawing.Size(230, 39);
            this.btPersLvupBELRETO_PracticeDL.TabIndex = 40;
            this.btPersLvupBELRETO_PracticeDL.Text = "練習データダウンロード";
            this.btPersLvupBELRETO_PracticeDL.UseVisualStyleBackColor = false;
            this.btPersLvupBELRETO_PracticeDL.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // label171
            // 
            this.label171.AutoSize = true;
            this.label171.Location = new System.Drawing.Point(303, 498);
            this.label171.Name = "label171";
            this.label171.Size = new System.Drawing.Size(153, 36);
            this.label171.TabIndex = 29;
            this.label171.Text = "内容 : 植栽配置のバランス\r\n　　　周辺環境の入力";
            // 
            // label173
            // 
            this.label173.AutoSize = true;
            this.label173.Location = new System.Drawing.Point(303, 546);
            this.label173.Name = "label173";
            this.label173.Size = new System.Drawing.Size(241, 54);
            this.label173.TabIndex = 28;
            this.label173.Text = "マニュアル　P　9　～　P　12\r\n練習データ　3-5.植栽の配置バランス.mod\r\n再生時間：9分　30秒";
            // 
            // label174
            // 
            this.label174.AutoSize = true;
            this.label174.Location = new System.Drawing.Point(303, 471);
            this.label174.Name = "label174";
            this.label174.Size = new System.Drawing.Size(397, 18);
            this.label174.TabIndex = 27;
            this.label174.Text = "③パースレベルアップ講習RIKCAD編3（植栽、敷地建物など周辺環境）";
            // 
            // pb_PersLvupBELRETO03
            // 
            this.pb_PersLvupBELRETO03.BackColor = System.Drawing.Color.White;
            this.pb_PersLvupBELRETO03.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pb_PersLvupBELRETO03.Image = ((System.Drawing.Image)(resources.GetObject("pb_PersLvupBELRETO03.Image")));
            this.pb_PersLvupBELRETO03.Location = new System.Drawing.Point(39, 469);
            this.pb_PersLvupBELRETO03.Name = "pb_PersLvupBELRETO03";
            this.pb_PersLvupBELRETO03.Size = new System.Drawing.Size(232, 148);
            this.pb_PersLvupBELRETO03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pb_PersLvupBELRETO03.TabIndex = 26;
            this.pb_PersLvupBELRETO03.TabStop = false;
            this.pb_PersLvupBELRETO03.Click += new System.EventHandler(this.pb_Click);
            // 
            // label182
            // 
            this.label182.AutoSize = true;
            this.label182.Location = new System.Drawing.Point(302, 326);
            this.label182.Name = "label182";
            this.label182.Size = new System.Drawing.Size(381, 18);
            this.label182.TabIndex = 25;
            this.label182.Text = "内容 : 舗装面・ゴロタ石・階段・塀天端　メリハリをつけた表現方法";
            // 
            // label183
            // 
            this.label183.AutoSize = true;
            this.label183.Location = new System.Drawing.Point(302, 352);
            this.label183.Name = "label183";
            this.label183.Size = new System.Drawing.Size(431, 72);
            this.label183.TabIndex = 24;
            this.label183.Text = "マニュアル　P　5　～　P　8\r\n練習データ　2-1.草目地.mod、2-2.ゴロタ石.mod、2-3.石貼りの階段.mod、\r\n2-5.水面.mod\r\n再生時間：14分";
            // 
            // label184
            // 
            this.label184.AutoSize = true;
            this.label184.Location = new System.Drawing.Point(302, 296);
            this.label184.Name = "label184";
            this.label184.Size = new System.Drawing.Size(409, 18);
            this.label184.TabIndex = 23;
            this.label184.Text = "②パースレベルアップ講習RIKCAD編2（部位別、立体感のある表現方法）";
            // 
            // pb_PersLvupBELRETO02
            // 
            this.pb_PersLvupBELRETO02.BackColor = System.Drawing.Color.White;
            this.pb_PersLvupBELRETO02.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pb_PersLvupBELRETO02.Image = ((System.Drawing.Image)(resources.GetObject("pb_PersLvupBELRETO02.Image")));
            this.pb_PersLvupBELRETO02.Location = new System.Drawing.Point(38, 294);
            this.pb_PersLvupBELRETO02.Name = "pb_PersLvupBELRETO02";
            this.pb_PersLvupBELRETO02.Size = new System.Drawing.Size(232, 148);
            this.pb_PersLvupBELRETO02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pb_PersLvupBELRETO02.TabIndex = 22;
            this.pb_PersLvupBELRETO02.TabStop = false;
            this.pb_PersLvupBELRETO02.Click += new System.EventHandler(this.pb_Click);
            // 
            // label185
            // 
            this.label185.AutoSize = true;
            this.label185.Location = new System.Drawing.Point(302, 148);
            this.label185.Name = "label185";
            this.label185.Size = new System.Drawing.Size(261, 18);
            this.label185.TabIndex = 21;
            this.label185.Text = "内容 : 仕上がりが変わるテクスチャの選びかた";
            // 
            // btPersLvupBELRETO_ManualDL
            // 
            this.btPersLvupBELRETO_ManualDL.BackColor = System.Drawing.Color.Maroon;
            this.btPersLvupBELRETO_ManualDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPersLvupBELRETO_ManualDL.ForeColor = System.Drawing.Color.White;
            this.btPersLvupBELRETO_ManualDL.Location = new System.Drawing.Point(38, 60);
            this.btPersLvupBELRETO_ManualDL.Name = "btPersLvupBELRETO_ManualDL";
            this.btPersLvupBELRETO_ManualDL.Size = new System.Drawing.Size(230, 39);
            this.btPersLvupBELRETO_ManualDL.TabIndex = 19;
            this.btPersLvupBELRETO_ManualDL.Text = "マニュアルダウンロード";
            this.btPersLvupBELRETO_ManualDL.UseVisualStyleBackColor = false;
            this.btPersLvupBELRETO_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label186
            // 
            this.label186.AutoSize = true;
            this.label186.Location = new System.Drawing.Point(302, 193);
            this.label186.Name = "label186";
            this.label186.Size = new System.Drawing.Size(168, 54);
            this.label186.TabIndex = 18;
            this.label186.Text = "マニュアル　P　3　～　P　4\r\n練習データ　なし\r\n再生時間：10分　30秒";
            // 
            // label187
            // 
            this.label187.AutoSize = true;
            this.label187.Location = new System.Drawing.Point(302, 118);
            this.label187.Name = "label187";
            this.label187.Size = new System.Drawing.Size(383, 18);
            this.label187.TabIndex = 17;
            this.label187.Text = "①パースレベルアップ講習RIKCAD編1(テクスチャの選択テクニック)";
            // 
            // label188
            // 
            this.label188.AutoSize = true;
            this.label188.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label188.ForeColor = System.Drawing.Color.Black;
            this.label188.Location = new System.Drawing.Point(32, 17);
            this.label188.Name = "label188";
            this.label188.Size = new System.Drawing.Size(358, 28);
            this.label188.TabIndex = 16;
            this.label188.Text = "パースレベルアップ講習［RIKCAD編］";
            // 
            // pb_PersLvupBELRETO01
            // 
            this.pb_PersLvupBELRETO01.BackColor = System.Drawing.Color.White;
            this.pb_PersLvupBELRETO01.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pb_PersLvupBELRETO01.Image = ((System.Drawing.Image)(resources.GetObject("pb_PersLvupBELRETO01.Image")));
            this.pb_PersLvupBELRETO01.Location = new System.Drawing.Point(38, 116);
            this.pb_PersLvupBELRETO01.Name = "pb_PersLvupBELRETO01";
            this.pb_PersLvupBELRETO01.Size = new System.Drawing.Size(232, 148);
            this.pb_PersLvupBELRETO01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pb_PersLvupBELRETO01.TabIndex = 5;
            this.pb_PersLvupBELRETO01.TabStop = false;
            this.pb_PersLvupBELRETO01.Click += new System.EventHandler(this.pb_Click);
            // 
            // panel29
            // 
            this.panel29.BackColor = System.Drawing.Color.Lavender;
            this.panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel29.Controls.Add(this.btPresen_PracticeDL);
            this.panel29.Controls.Add(this.label175);
            this.panel29.Controls.Add(this.label176);
            this.panel29.Controls.Add(this.label177);
            this.panel29.Controls.Add(this.pb_Presen02);
            this.panel29.Controls.Add(this.label178);
            this.panel29.Controls.Add(this.btPresen_ManualDL);
            this.panel29.Controls.Add(this.label179);
            this.panel29.Controls.Add(this.label180);
            this.panel29.Controls.Add(this.label181);
            this.panel29.Controls.Add(this.pb_Presen01);
            this.panel29.Location = new System.Drawing.Point(70, 6837);
            this.panel29.Name = "panel29";
            this.panel29.Size = new System.Drawing.Size(927, 471);
            this.panel29.TabIndex = 29;
            // 
            // btPresen_PracticeDL
            // 
            this.btPresen_PracticeDL.BackColor = System.Drawing.Color.Maroon;
            this.btPresen_PracticeDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPresen_PracticeDL.ForeColor = System.Drawing.Color.White;
            this.btPresen_PracticeDL.Location = new System.Drawing.Point(324, 60);
            this.btPresen_PracticeDL.Name = "btPresen_PracticeDL";
            this.btPresen_PracticeDL.Size = new System.Drawing.Size(230, 39);
            this.btPresen_PracticeDL.TabIndex = 40;
            this.btPresen_PracticeDL.Text = "練習データダウンロード";
            this.btPresen_PracticeDL.UseVisualStyleBackColor = false;
            this.btPresen_PracticeDL.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // label175
            // 
            this.label175.AutoSize = true;
            this.label175.Location = new System.Drawing.Point(302, 326);
            this.label175.Name = "label175";
            this.label175.Size = new System.Drawing.Size(489, 36);
            this.label175.TabIndex = 25;
            this.label175.Text = "内容 : レイアウトの作成③カラー平面図の配置、レイアウトの作成④自動レイアウト枠、\r\n　　　　　レイアウトの作成⑤アルバム内の写真を活用、アイテムプラット連携";
            // 
            // label176
            // 
            this.label176.AutoSize = true;
            this.label176.Location = new System.Drawing.Point(302, 378);
            this.label176.Name = "label176";
            this.label176.Size = new System.Drawing.Size(218, 54);
            this.label176.TabIndex = 24;
            this.label176.Text = "マニュアル　P　21　～　P　25\r\n練習データ　プレゼンボード講習.mod\r\n再生時間：9分";
            // 
            // label177
            // 
            this.label177.AutoSize = true;
            this.label177.Location = new System.Drawing.Point(302, 296);
            this.label177.Name = "label177";
            this.label177.Size = new System.Drawing.Size(248, 18);
            this.label177.TabIndex = 23;
            this.label177.Text = "②プレゼンボード　様々な機能を活用しよう";
            // 
            // pb_Presen02
            // 
            this.pb_Presen02.BackColor = System.Drawing.Color.White;
            this.pb_Presen02.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pb_Presen02.Image = ((System.Drawing.Image)(resources.GetObject("pb_Presen02.Image")));
            this.pb_Presen02.Location = new System.Drawing.Point(38, 294);
            this.pb_Presen02.Name = "pb_Presen02";
            this.pb_Presen02.Size = new System.Drawing.Size(232, 148);
            this.pb_Presen02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pb_Presen02.TabIndex = 22;
            this.pb_Presen02.TabStop = false;
            this.pb_Presen02.Click += new System.EventHandler(this.pb_Click);
            // 
            // label178
            // 
            this.label178.AutoSize = true;
            this.label178.Location = new System.Drawing.Point(302, 148);
            this.label178.Name = "label178";
            this.label178.Size = new System.Drawing.Size(476, 36);
            this.label178.TabIndex = 21;
            this.label178.Text = "内容 : プレゼンボードの概要、RIKCADのカラー平面図をプレゼンボードへ、\r\nレイアウトの作成①画像・テキストを挿入、レイアウトの作成②画像・テキストの加工";
            // 
            // btPresen_ManualDL
            // 
            this.btPresen_ManualDL.BackColor = System.Drawing.Color.Maroon;
            this.btPresen_ManualDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPresen_ManualDL.ForeColor = System.Drawing.Color.White;
            this.btPresen_ManualDL.Location = new System.Drawing.Point(38, 60);
            this.btPresen_ManualDL.Name = "btPresen_ManualDL";
            this.btPresen_ManualDL.Size = new System.Drawing.Size(230, 39);
            this.btPresen_ManualDL.TabIndex = 19;
            this.btPresen_ManualDL.Text = "マニュアルダウンロード";
            this.btPresen_ManualDL.UseVisualStyleBackColor = false;
            this.btPresen_ManualDL.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label179
            // 
            this.label179.AutoSize = true;
            this.label179.Location = new System.Drawing.Point(302, 202);
            this.label179.Name = "label179";
            this.label179.Size = new System.Drawing.Size(218, 54);
            this.label179.TabIndex = 18;
            this.label179.Text = "マニュアル　P　3　～　P　20\r\n練習データ　プレゼンボード講習.mod\r\n再生時間：16分";
            // 
            // label180
            // 
            this.label180.AutoSize = true;
            this.label180.Location = new System.Drawing.Point(302, 118);
            this.label180.Name = "label180";
            this.label180.Size = new System.Drawing.Size(164, 18);
        }
    }
}

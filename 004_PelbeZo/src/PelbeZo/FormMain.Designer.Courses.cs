/*
 * Lays out the training screen's course panels, lesson buttons and seminar buttons, and many
 * controls share the same click handlers.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.ServiceModel;

namespace PelbeZo
{
    public partial class FormMain : Form
    {
        /// <summary>
        /// All control images load from one resource manager tied to FormMain.
        /// </summary>
        private void InitializeComponentPart6()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormMain));
            // 
            // label249
            // 
            this.label249.AutoSize = true;
            this.label249.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label249.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label249.ForeColor = System.Drawing.Color.Red;
            this.label249.Location = new System.Drawing.Point(674, 23);
            this.label249.Name = "label249";
            this.label249.Size = new System.Drawing.Size(224, 18);
            this.label249.TabIndex = 304;
            this.label249.Text = "注意事項：下位バージョン互換について";
            this.label249.Click += new System.EventHandler(this.LowerVersionGuide_Click);
            // 
            // btPracticeDL_PersLvup59
            // 
            this.btPracticeDL_PersLvup59.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_PersLvup59.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_PersLvup59.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_PersLvup59.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_PersLvup59.Image")));
            this.btPracticeDL_PersLvup59.Location = new System.Drawing.Point(515, 174);
            this.btPracticeDL_PersLvup59.Name = "btPracticeDL_PersLvup59";
            this.btPracticeDL_PersLvup59.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_PersLvup59.TabIndex = 303;
            this.btPracticeDL_PersLvup59.Text = "Ver.5～9用 練習データ";
            this.btPracticeDL_PersLvup59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_PersLvup59.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_PersLvup59.UseVisualStyleBackColor = false;
            this.btPracticeDL_PersLvup59.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // pictureBox40
            // 
            this.pictureBox40.BackColor = System.Drawing.Color.White;
            this.pictureBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox40.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox40.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox40.Image")));
            this.pictureBox40.Location = new System.Drawing.Point(38, 58);
            this.pictureBox40.Name = "pictureBox40";
            this.pictureBox40.Size = new System.Drawing.Size(232, 148);
            this.pictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox40.TabIndex = 300;
            this.pictureBox40.TabStop = false;
            // 
            // btPracticeDL_PersLvup
            // 
            this.btPracticeDL_PersLvup.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_PersLvup.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_PersLvup.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_PersLvup.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_PersLvup.Image")));
            this.btPracticeDL_PersLvup.Location = new System.Drawing.Point(305, 175);
            this.btPracticeDL_PersLvup.Name = "btPracticeDL_PersLvup";
            this.btPracticeDL_PersLvup.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_PersLvup.TabIndex = 299;
            this.btPracticeDL_PersLvup.Text = " Ver.10用 練習データ";
            this.btPracticeDL_PersLvup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_PersLvup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_PersLvup.UseVisualStyleBackColor = false;
            this.btPracticeDL_PersLvup.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btManualDL_PersLvup
            // 
            this.btManualDL_PersLvup.BackColor = System.Drawing.Color.Chocolate;
            this.btManualDL_PersLvup.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btManualDL_PersLvup.ForeColor = System.Drawing.Color.White;
            this.btManualDL_PersLvup.Image = ((System.Drawing.Image)(resources.GetObject("btManualDL_PersLvup.Image")));
            this.btManualDL_PersLvup.Location = new System.Drawing.Point(727, 173);
            this.btManualDL_PersLvup.Name = "btManualDL_PersLvup";
            this.btManualDL_PersLvup.Size = new System.Drawing.Size(180, 31);
            this.btManualDL_PersLvup.TabIndex = 298;
            this.btManualDL_PersLvup.Text = " マニュアルデータ";
            this.btManualDL_PersLvup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btManualDL_PersLvup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btManualDL_PersLvup.UseVisualStyleBackColor = false;
            this.btManualDL_PersLvup.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label228
            // 
            this.label228.AutoSize = true;
            this.label228.Location = new System.Drawing.Point(748, 130);
            this.label228.Name = "label228";
            this.label228.Size = new System.Drawing.Size(150, 18);
            this.label228.TabIndex = 18;
            this.label228.Text = "講習使用ソフト：BELRETO";
            // 
            // label229
            // 
            this.label229.AutoSize = true;
            this.label229.Location = new System.Drawing.Point(302, 58);
            this.label229.Name = "label229";
            this.label229.Size = new System.Drawing.Size(500, 90);
            this.label229.TabIndex = 17;
            this.label229.Text = "アングルの決め方のコツを知りたい、インパクトのあるパースを出したい、とお悩みの方へ\r\nいつもと少し違った印象のパース作成方法を学べます。\r\n・テクスチャの選び方、重ね方\r\n・魅せる植栽の配置\r\n・アングル作成のポイントなど" +
    "";
            // 
            // label230
            // 
            this.label230.AutoSize = true;
            this.label230.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label230.ForeColor = System.Drawing.Color.Black;
            this.label230.Location = new System.Drawing.Point(32, 17);
            this.label230.Name = "label230";
            this.label230.Size = new System.Drawing.Size(221, 28);
            this.label230.TabIndex = 16;
            this.label230.Text = "パースレベルアップ講習";
            // 
            // panel38
            // 
            this.panel38.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel38.Controls.Add(this.label248);
            this.panel38.Controls.Add(this.btPracticeDL_Morf79);
            this.panel38.Controls.Add(this.pictureBox43);
            this.panel38.Controls.Add(this.btPracticeDL_Morf);
            this.panel38.Controls.Add(this.btManualDL_Morf);
            this.panel38.Controls.Add(this.label221);
            this.panel38.Controls.Add(this.label222);
            this.panel38.Controls.Add(this.label223);
            this.panel38.Location = new System.Drawing.Point(33, 2202);
            this.panel38.Name = "panel38";
            this.panel38.Size = new System.Drawing.Size(927, 219);
            this.panel38.TabIndex = 311;
            // 
            // label248
            // 
            this.label248.AutoSize = true;
            this.label248.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label248.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label248.ForeColor = System.Drawing.Color.Red;
            this.label248.Location = new System.Drawing.Point(674, 23);
            this.label248.Name = "label248";
            this.label248.Size = new System.Drawing.Size(224, 18);
            this.label248.TabIndex = 306;
            this.label248.Text = "注意事項：下位バージョン互換について";
            this.label248.Click += new System.EventHandler(this.LowerVersionGuide_Click);
            // 
            // btPracticeDL_Morf79
            // 
            this.btPracticeDL_Morf79.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_Morf79.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_Morf79.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_Morf79.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_Morf79.Image")));
            this.btPracticeDL_Morf79.Location = new System.Drawing.Point(514, 170);
            this.btPracticeDL_Morf79.Name = "btPracticeDL_Morf79";
            this.btPracticeDL_Morf79.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_Morf79.TabIndex = 305;
            this.btPracticeDL_Morf79.Text = "Ver.7～9用 練習データ";
            this.btPracticeDL_Morf79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_Morf79.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_Morf79.UseVisualStyleBackColor = false;
            this.btPracticeDL_Morf79.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // pictureBox43
            // 
            this.pictureBox43.BackColor = System.Drawing.Color.White;
            this.pictureBox43.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox43.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox43.Image")));
            this.pictureBox43.Location = new System.Drawing.Point(38, 53);
            this.pictureBox43.Name = "pictureBox43";
            this.pictureBox43.Size = new System.Drawing.Size(232, 148);
            this.pictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox43.TabIndex = 300;
            this.pictureBox43.TabStop = false;
            // 
            // btPracticeDL_Morf
            // 
            this.btPracticeDL_Morf.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_Morf.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_Morf.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_Morf.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_Morf.Image")));
            this.btPracticeDL_Morf.Location = new System.Drawing.Point(305, 170);
            this.btPracticeDL_Morf.Name = "btPracticeDL_Morf";
            this.btPracticeDL_Morf.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_Morf.TabIndex = 299;
            this.btPracticeDL_Morf.Text = " Ver.10用 練習データ";
            this.btPracticeDL_Morf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_Morf.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_Morf.UseVisualStyleBackColor = false;
            this.btPracticeDL_Morf.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btManualDL_Morf
            // 
            this.btManualDL_Morf.BackColor = System.Drawing.Color.Chocolate;
            this.btManualDL_Morf.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btManualDL_Morf.ForeColor = System.Drawing.Color.White;
            this.btManualDL_Morf.Image = ((System.Drawing.Image)(resources.GetObject("btManualDL_Morf.Image")));
            this.btManualDL_Morf.Location = new System.Drawing.Point(727, 169);
            this.btManualDL_Morf.Name = "btManualDL_Morf";
            this.btManualDL_Morf.Size = new System.Drawing.Size(180, 31);
            this.btManualDL_Morf.TabIndex = 298;
            this.btManualDL_Morf.Text = " マニュアルデータ";
            this.btManualDL_Morf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btManualDL_Morf.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btManualDL_Morf.UseVisualStyleBackColor = false;
            this.btManualDL_Morf.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label221
            // 
            this.label221.AutoSize = true;
            this.label221.Location = new System.Drawing.Point(748, 130);
            this.label221.Name = "label221";
            this.label221.Size = new System.Drawing.Size(150, 18);
            this.label221.TabIndex = 18;
            this.label221.Text = "講習使用ソフト：BELRETO";
            // 
            // label222
            // 
            this.label222.AutoSize = true;
            this.label222.Location = new System.Drawing.Point(302, 58);
            this.label222.Name = "label222";
            this.label222.Size = new System.Drawing.Size(489, 90);
            this.label222.TabIndex = 17;
            this.label222.Text = "モルフ機能を基本から応用まで学びたい、CAD表現が難しい現場の施工もパースで正確に\r\n伝えたい!とお悩みの方へ\t\r\nオブジェクトの部分加工や自然素材で作る門袖の作成方法を学べます。\r\n・基本操作" +
    "\r\n・築山や流木などの自然素材の作成    ・カーポートの加工など";
            // 
            // label223
            // 
            this.label223.AutoSize = true;
            this.label223.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label223.ForeColor = System.Drawing.Color.Black;
            this.label223.Location = new System.Drawing.Point(32, 17);
            this.label223.Name = "label223";
            this.label223.Size = new System.Drawing.Size(107, 28);
            this.label223.TabIndex = 16;
            this.label223.Text = "モルフ講習";
            // 
            // panel37
            // 
            this.panel37.BackColor = System.Drawing.Color.White;
            this.panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel37.Controls.Add(this.label247);
            this.panel37.Controls.Add(this.btPracticeDL_SakuzuHiroidashi79);
            this.panel37.Controls.Add(this.btPracticeDL_SakuzuHiroidashi);
            this.panel37.Controls.Add(this.btManualDL_SakuzuHiroidashi);
            this.panel37.Controls.Add(this.label218);
            this.panel37.Controls.Add(this.label219);
            this.panel37.Controls.Add(this.label220);
            this.panel37.Controls.Add(this.pictureBox36);
            this.panel37.Location = new System.Drawing.Point(33, 1965);
            this.panel37.Name = "panel37";
            this.panel37.Size = new System.Drawing.Size(927, 219);
            this.panel37.TabIndex = 310;
            // 
            // label247
            // 
            this.label247.AutoSize = true;
            this.label247.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label247.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label247.ForeColor = System.Drawing.Color.Red;
            this.label247.Location = new System.Drawing.Point(674, 17);
            this.label247.Name = "label247";
            this.label247.Size = new System.Drawing.Size(224, 18);
            this.label247.TabIndex = 305;
            this.label247.Text = "注意事項：下位バージョン互換について";
            this.label247.Click += new System.EventHandler(this.LowerVersionGuide_Click);
            // 
            // btPracticeDL_SakuzuHiroidashi79
            // 
            this.btPracticeDL_SakuzuHiroidashi79.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_SakuzuHiroidashi79.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_SakuzuHiroidashi79.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_SakuzuHiroidashi79.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_SakuzuHiroidashi79.Image")));
            this.btPracticeDL_SakuzuHiroidashi79.Location = new System.Drawing.Point(514, 170);
            this.btPracticeDL_SakuzuHiroidashi79.Name = "btPracticeDL_SakuzuHiroidashi79";
            this.btPracticeDL_SakuzuHiroidashi79.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_SakuzuHiroidashi79.TabIndex = 304;
            this.btPracticeDL_SakuzuHiroidashi79.Text = "Ver.7～9用 練習データ";
            this.btPracticeDL_SakuzuHiroidashi79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_SakuzuHiroidashi79.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_SakuzuHiroidashi79.UseVisualStyleBackColor = false;
            this.btPracticeDL_SakuzuHiroidashi79.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btPracticeDL_SakuzuHiroidashi
            // 
            this.btPracticeDL_SakuzuHiroidashi.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_SakuzuHiroidashi.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_SakuzuHiroidashi.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_SakuzuHiroidashi.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_SakuzuHiroidashi.Image")));
            this.btPracticeDL_SakuzuHiroidashi.Location = new System.Drawing.Point(296, 172);
            this.btPracticeDL_SakuzuHiroidashi.Name = "btPracticeDL_SakuzuHiroidashi";
            this.btPracticeDL_SakuzuHiroidashi.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_SakuzuHiroidashi.TabIndex = 299;
            this.btPracticeDL_SakuzuHiroidashi.Text = " Ver.10用 練習データ";
            this.btPracticeDL_SakuzuHiroidashi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_SakuzuHiroidashi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_SakuzuHiroidashi.UseVisualStyleBackColor = false;
            this.btPracticeDL_SakuzuHiroidashi.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btManualDL_SakuzuHiroidashi
            // 
            this.btManualDL_SakuzuHiroidashi.BackColor = System.Drawing.Color.Chocolate;
            this.btManualDL_SakuzuHiroidashi.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btManualDL_SakuzuHiroidashi.ForeColor = System.Drawing.Color.White;
            this.btManualDL_SakuzuHiroidashi.Image = ((System.Drawing.Image)(resources.GetObject("btManualDL_SakuzuHiroidashi.Image")));
            this.btManualDL_SakuzuHiroidashi.Location = new System.Drawing.Point(727, 170);
            this.btManualDL_SakuzuHiroidashi.Name = "btManualDL_SakuzuHiroidashi";
            this.btManualDL_SakuzuHiroidashi.Size = new System.Drawing.Size(180, 31);
            this.btManualDL_SakuzuHiroidashi.TabIndex = 298;
            this.btManualDL_SakuzuHiroidashi.Text = " マニュアルデータ";
            this.btManualDL_SakuzuHiroidashi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btManualDL_SakuzuHiroidashi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btManualDL_SakuzuHiroidashi.UseVisualStyleBackColor = false;
            this.btManualDL_SakuzuHiroidashi.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label218
            // 
            this.label218.AutoSize = true;
            this.label218.Location = new System.Drawing.Point(748, 141);
            this.label218.Name = "label218";
            this.label218.Size = new System.Drawing.Size(150, 18);
            this.label218.TabIndex = 18;
            this.label218.Text = "講習使用ソフト：BELRETO";
            // 
            // label219
            // 
            this.label219.AutoSize = true;
            this.label219.Location = new System.Drawing.Point(302, 58);
            this.label219.Name = "label219";
            this.label219.Size = new System.Drawing.Size(546, 90);
            this.label219.TabIndex = 17;
            this.label219.Text = "積算の効率化をしたい、RIKCADに搭載されている拾い出し機能について知りたい、とお悩みの方へ\r\nプラン内から様々な積算情報を拾い出し、日々の作業効率をアップする方法を学べます。\r\n・緑化求積図" +
    "\r\n・数量拾い出し\r\n・メーカー連携機能";
            // 
            // label220
            // 
            this.label220.AutoSize = true;
            this.label220.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label220.ForeColor = System.Drawing.Color.Black;
            this.label220.Location = new System.Drawing.Point(32, 17);
            this.label220.Name = "label220";
            this.label220.Size = new System.Drawing.Size(202, 28);
            this.label220.TabIndex = 16;
            this.label220.Text = "作図内容拾い出し講習";
            // 
            // pictureBox36
            // 
            this.pictureBox36.BackColor = System.Drawing.Color.White;
            this.pictureBox36.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox36.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox36.Image")));
            this.pictureBox36.Location = new System.Drawing.Point(38, 56);
            this.pictureBox36.Name = "pictureBox36";
            this.pictureBox36.Size = new System.Drawing.Size(232, 148);
            this.pictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox36.TabIndex = NewIconDays;
            this.pictureBox36.TabStop = false;
            // 
            // panel36
            // 
            this.panel36.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel36.Controls.Add(this.label246);
            this.panel36.Controls.Add(this.btPracticeDL_Rendering79);
            this.panel36.Controls.Add(this.pictureBox37);
            this.panel36.Controls.Add(this.btPracticeDL_Rendering);
            this.panel36.Controls.Add(this.btManualDL_Rendering);
            this.panel36.Controls.Add(this.label215);
            this.panel36.Controls.Add(this.label216);
            this.panel36.Controls.Add(this.label217);
            this.panel36.Location = new System.Drawing.Point(33, 1717);
            this.panel36.Name = "panel36";
            this.panel36.Size = new System.Drawing.Size(927, 219);
            this.panel36.TabIndex = 309;
            // 
            // label246
            // 
            this.label246.AutoSize = true;
            this.label246.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label246.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label246.ForeColor = System.Drawing.Color.Red;
            this.label246.Location = new System.Drawing.Point(683, 17);
            this.label246.Name = "label246";
            this.label246.Size = new System.Drawing.Size(224, 18);
            this.label246.TabIndex = 304;
            this.label246.Text = "注意事項：下位バージョン互換について";
            this.label246.Click += new System.EventHandler(this.LowerVersionGuide_Click);
            // 
            // btPracticeDL_Rendering79
            // 
            this.btPracticeDL_Rendering79.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_Rendering79.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_Rendering79.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_Rendering79.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_Rendering79.Image")));
            this.btPracticeDL_Rendering79.Location = new System.Drawing.Point(514, 170);
            this.btPracticeDL_Rendering79.Name = "btPracticeDL_Rendering79";
            this.btPracticeDL_Rendering79.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_Rendering79.TabIndex = 303;
            this.btPracticeDL_Rendering79.Text = "Ver.7～9用 練習データ";
            this.btPracticeDL_Rendering79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_Rendering79.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_Rendering79.UseVisualStyleBackColor = false;
            this.btPracticeDL_Rendering79.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // pictureBox37
            // 
            this.pictureBox37.BackColor = System.Drawing.Color.White;
            this.pictureBox37.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox37.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox37.Image")));
            this.pictureBox37.Location = new System.Drawing.Point(37, 53);
            this.pictureBox37.Name = "pictureBox37";
            this.pictureBox37.Size = new System.Drawing.Size(232, 148);
            this.pictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox37.TabIndex = 300;
            this.pictureBox37.TabStop = false;
            // 
            // btPracticeDL_Rendering
            // 
            this.btPracticeDL_Rendering.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_Rendering.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_Rendering.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_Rendering.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_Rendering.Image")));
            this.btPracticeDL_Rendering.Location = new System.Drawing.Point(296, 170);
            this.btPracticeDL_Rendering.Name = "btPracticeDL_Rendering";
            this.btPracticeDL_Rendering.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_Rendering.TabIndex = 299;
            this.btPracticeDL_Rendering.Text = " Ver.10用 練習データ";
            this.btPracticeDL_Rendering.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_Rendering.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_Rendering.UseVisualStyleBackColor = false;
            this.btPracticeDL_Rendering.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btManualDL_Rendering
            // 
            this.btManualDL_Rendering.BackColor = System.Drawing.Color.Chocolate;
            this.btManualDL_Rendering.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btManualDL_Rendering.ForeColor = System.Drawing.Color.White;
            this.btManualDL_Rendering.Image = ((System.Drawing.Image)(resources.GetObject("btManualDL_Rendering.Image")));
            this.btManualDL_Rendering.Location = new System.Drawing.Point(727, 170);
            this.btManualDL_Rendering.Name = "btManualDL_Rendering";
            this.btManualDL_Rendering.Size = new System.Drawing.Size(180, 31);
            this.btManualDL_Rendering.TabIndex = 298;
            this.btManualDL_Rendering.Text = " マニュアルデータ";
            this.btManualDL_Rendering.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btManualDL_Rendering.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btManualDL_Rendering.UseVisualStyleBackColor = false;
            this.btManualDL_Rendering.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label215
            // 
            this.label215.AutoSize = true;
            this.label215.Location = new System.Drawing.Point(748, 130);
            this.label215.Name = "label215";
            this.label215.Size = new System.Drawing.Size(150, 18);
            this.label215.TabIndex = 18;
            this.label215.Text = "講習使用ソフト：BELRETO";
            // 
            // label216
            // 
            this.label216.AutoSize = true;
            this.label216.Location = new System.Drawing.Point(302, 58);
            this.label216.Name = "label216";
            this.label216.Size = new System.Drawing.Size(488, 90);
            this.label216.TabIndex = 17;
            this.label216.Text = "ワンランクアップしたパース提案がしたいとお悩みの方へ\r\nレンダリングの細かな設定を通して、よりリアルで美しいパースの作成方法を学べます。\r\n・基本操作\r\n・背景、パースのコントラストの設定方法\r\n・一眼レフを" +
    "使用したような仕上がりなど";
            // 
            // label217
            // 
            this.label217.AutoSize = true;
            this.label217.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label217.ForeColor = System.Drawing.Color.Black;
            this.label217.Location = new System.Drawing.Point(32, 17);
            this.label217.Name = "label217";
            this.label217.Size = new System.Drawing.Size(164, 28);
            this.label217.TabIndex = 16;
            this.label217.Text = "レンダリング講習";
            // 
            // panel35
            // 
            this.panel35.BackColor = System.Drawing.Color.White;
            this.panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel35.Controls.Add(this.label245);
            this.panel35.Controls.Add(this.btPracticeDL_SyashinGousei59);
            this.panel35.Controls.Add(this.pictureBox35);
            this.panel35.Controls.Add(this.btPracticeDL_SyashinGousei);
            this.panel35.Controls.Add(this.btManualDL_SyashinGousei);
            this.panel35.Controls.Add(this.label212);
            this.panel35.Controls.Add(this.label213);
            this.panel35.Controls.Add(this.label214);
            this.panel35.Location = new System.Drawing.Point(33, 1478);
            this.panel35.Name = "panel35";
            this.panel35.Size = new System.Drawing.Size(927, 219);
            this.panel35.TabIndex = 308;
            // 
            // label245
            // 
            this.label245.AutoSize = true;
            this.label245.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label245.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label245.ForeColor = System.Drawing.Color.Red;
            this.label245.Location = new System.Drawing.Point(683, 17);
            this.label245.Name = "label245";
            this.label245.Size = new System.Drawing.Size(224, 18);
            this.label245.TabIndex = 303;
            this.label245.Text = "注意事項：下位バージョン互換について";
            this.label245.Click += new System.EventHandler(this.LowerVersionGuide_Click);
            // 
            // btPracticeDL_SyashinGousei59
            // 
            this.btPracticeDL_SyashinGousei59.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_SyashinGousei59.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_SyashinGousei59.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_SyashinGousei59.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_SyashinGousei59.Image")));
            this.btPracticeDL_SyashinGousei59.Location = new System.Drawing.Point(514, 173);
            this.btPracticeDL_SyashinGousei59.Name = "btPracticeDL_SyashinGousei59";
            this.btPracticeDL_SyashinGousei59.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_SyashinGousei59.TabIndex = 302;
            this.btPracticeDL_SyashinGousei59.Text = "Ver.5～9用 練習データ";
            this.btPracticeDL_SyashinGousei59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_SyashinGousei59.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_SyashinGousei59.UseVisualStyleBackColor = false;
            this.btPracticeDL_SyashinGousei59.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // pictureBox35
            // 
            this.pictureBox35.BackColor = System.Drawing.Color.White;
            this.pictureBox35.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox35.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox35.Image")));
            this.pictureBox35.Location = new System.Drawing.Point(37, 56);
            this.pictureBox35.Name = "pictureBox35";
            this.pictureBox35.Size = new System.Drawing.Size(232, 148);
            this.pictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox35.TabIndex = 300;
            this.pictureBox35.TabStop = false;
            // 
            // btPracticeDL_SyashinGousei
            // 
            this.btPracticeDL_SyashinGousei.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_SyashinGousei.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_SyashinGousei.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_SyashinGousei.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_SyashinGousei.Image")));
            this.btPracticeDL_SyashinGousei.Location = new System.Drawing.Point(296, 173);
            this.btPracticeDL_SyashinGousei.Name = "btPracticeDL_SyashinGousei";
            this.btPracticeDL_SyashinGousei.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_SyashinGousei.TabIndex = 299;
            this.btPracticeDL_SyashinGousei.Text = " Ver.10用 練習データ";
            this.btPracticeDL_SyashinGousei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_SyashinGousei.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_SyashinGousei.UseVisualStyleBackColor = false;
            this.btPracticeDL_SyashinGousei.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btManualDL_SyashinGousei
            // 
            this.btManualDL_SyashinGousei.BackColor = System.Drawing.Color.Chocolate;
            this.btManualDL_SyashinGousei.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btManualDL_SyashinGousei.ForeColor = System.Drawing.Color.White;
            this.btManualDL_SyashinGousei.Image = ((System.Drawing.Image)(resources.GetObject("btManualDL_SyashinGousei.Image")));
            this.btManualDL_SyashinGousei.Location = new System.Drawing.Point(727, 172);
            this.btManualDL_SyashinGousei.Name = "btManualDL_SyashinGousei";
            this.btManualDL_SyashinGousei.Size = new System.Drawing.Size(180, 31);
            this.btManualDL_SyashinGousei.TabIndex = 298;
            this.btManualDL_SyashinGousei.Text = " マニュアルデータ";
            this.btManualDL_SyashinGousei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btManualDL_SyashinGousei.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btManualDL_SyashinGousei.UseVisualStyleBackColor = false;
            this.btManualDL_SyashinGousei.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label212
            // 
            this.label212.AutoSize = true;
            this.label212.Location = new System.Drawing.Point(680, 139);
            this.label212.Name = "label212";
            this.label212.Size = new System.Drawing.Size(227, 18);
            this.label212.TabIndex = 18;
            this.label212.Text = "講習使用ソフト：BELRETO ,RIKプレゼン";
            // 
            // label213
            // 
            this.label213.AutoSize = true;
            this.label213.Location = new System.Drawing.Point(302, 56);
            this.label213.Name = "label213";
            this.label213.Size = new System.Drawing.Size(428, 108);
            this.label213.TabIndex = 17;
            this.label213.Text = "リノベーションの提案が多い、写真合成の使い方がわからないとお悩みの方へ\r\n現場写真とCADの3Dデータの合成方法を学べます。\r\n提案の速さがカギの初期提案などでぜひご活用ください。\r\n・" +
    "基本操作\r\n・撮影した写真のサイズ調整\r\n・合成後の微調整など";
            // 
            // label214
            // 
            this.label214.AutoSize = true;
            this.label214.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label214.ForeColor = System.Drawing.Color.Black;
            this.label214.Location = new System.Drawing.Point(32, 17);
            this.label214.Name = "label214";
            this.label214.Size = new System.Drawing.Size(126, 28);
            this.label214.TabIndex = 16;
            this.label214.Text = "写真合成講習";
            // 
            // panel34
            // 
            this.panel34.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel34.Controls.Add(this.label244);
            this.panel34.Controls.Add(this.btPracticeDL_PresenView59);
            this.panel34.Controls.Add(this.btPracticeDL_PresenView);
            this.panel34.Controls.Add(this.btManualDL_PresenView);
            this.panel34.Controls.Add(this.label209);
            this.panel34.Controls.Add(this.label210);
            this.panel34.Controls.Add(this.label211);
            this.panel34.Controls.Add(this.pictureBox33);
            this.panel34.Location = new System.Drawing.Point(33, 1231);
            this.panel34.Name = "panel34";
            this.panel34.Size = new System.Drawing.Size(927, 219);
            this.panel34.TabIndex = 307;
            // 
            // label244
            // 
            this.label244.AutoSize = true;
            this.label244.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label244.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label244.ForeColor = System.Drawing.Color.Red;
            this.label244.Location = new System.Drawing.Point(683, 18);
            this.label244.Name = "label244";
            this.label244.Size = new System.Drawing.Size(224, 18);
            this.label244.TabIndex = 302;
            this.label244.Text = "注意事項：下位バージョン互換について";
            this.label244.Click += new System.EventHandler(this.LowerVersionGuide_Click);
            // 
            // btPracticeDL_PresenView59
            // 
            this.btPracticeDL_PresenView59.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_PresenView59.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_PresenView59.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_PresenView59.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_PresenView59.Image")));
            this.btPracticeDL_PresenView59.Location = new System.Drawing.Point(514, 169);
            this.btPracticeDL_PresenView59.Name = "btPracticeDL_PresenView59";
            this.btPracticeDL_PresenView59.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_PresenView59.TabIndex = 301;
            this.btPracticeDL_PresenView59.Text = "Ver.5～9用 練習データ";
            this.btPracticeDL_PresenView59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_PresenView59.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_PresenView59.UseVisualStyleBackColor = false;
            this.btPracticeDL_PresenView59.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btPracticeDL_PresenView
            // 
            this.btPracticeDL_PresenView.BackColor = System.Drawing.Color.Chocolate;
            this.btPracticeDL_PresenView.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btPracticeDL_PresenView.ForeColor = System.Drawing.Color.White;
            this.btPracticeDL_PresenView.Image = ((System.Drawing.Image)(resources.GetObject("btPracticeDL_PresenView.Image")));
            this.btPracticeDL_PresenView.Location = new System.Drawing.Point(296, 169);
            this.btPracticeDL_PresenView.Name = "btPracticeDL_PresenView";
            this.btPracticeDL_PresenView.Size = new System.Drawing.Size(180, 31);
            this.btPracticeDL_PresenView.TabIndex = 299;
            this.btPracticeDL_PresenView.Text = " Ver.10用 練習データ";
            this.btPracticeDL_PresenView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btPracticeDL_PresenView.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btPracticeDL_PresenView.UseVisualStyleBackColor = false;
            this.btPracticeDL_PresenView.Click += new System.EventHandler(this.btPracticeDL_Click);
            // 
            // btManualDL_PresenView
            // 
            this.btManualDL_PresenView.BackColor = System.Drawing.Color.Chocolate;
            this.btManualDL_PresenView.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.btManualDL_PresenView.ForeColor = System.Drawing.Color.White;
            this.btManualDL_PresenView.Image = ((System.Drawing.Image)(resources.GetObject("btManualDL_PresenView.Image")));
            this.btManualDL_PresenView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btManualDL_PresenView.Location = new System.Drawing.Point(727, 169);
            this.btManualDL_PresenView.Name = "btManualDL_PresenView";
            this.btManualDL_PresenView.Size = new System.Drawing.Size(180, 31);
            this.btManualDL_PresenView.TabIndex = 298;
            this.btManualDL_PresenView.Text = " マニュアルデータ";
            this.btManualDL_PresenView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btManualDL_PresenView.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText;
            this.btManualDL_PresenView.UseVisualStyleBackColor = false;
            this.btManualDL_PresenView.Click += new System.EventHandler(this.btManualDL_Click);
            // 
            // label209
            // 
            this.label209.AutoSize = true;
            this.label209.Location = new System.Drawing.Point(595, 130);
            this.label209.Name = "label209";
            this.label209.Size = new System.Drawing.Size(293, 18);
            this.label209.TabIndex = 18;
            this.label209.Text = "講習使用ソフト：BELRETO,ViewSTYLE,RIKプレゼン";
            // 
            // label210
            // 
            this.label210.AutoSize = true;
            this.label210.Location = new System.Drawing.Point(302, 56);
            this.label210.Name = "label210";
            this.label210.Size = new System.Drawing.Size(487, 90);
            this.label210.TabIndex = 17;
            this.label210.Text = "今までの提案手法を変えたい！インパクトのある提案資料を作りたい！とお悩みの方へ\r\n紙媒体やPDFなどの提案資料をクオリティアップする方法、動画作成の方法を学べます。\r\n・プレゼンボード" +
    "基本操作（紙媒体やPDF形式での提案）\r\n・レイアウト参考資料\r\n・ViewSTYLE基本操作（動画など動きのある提案）";
            // 
            // label211
            // 
            this.label211.AutoSize = true;
            this.label211.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label211.ForeColor = System.Drawing.Color.Black;
            this.label211.Location = new System.Drawing.Point(32, 17);
            this.label211.Name = "label211";
            this.label211.Size = new System.Drawing.Size(335, 28);
            this.label211.TabIndex = 16;
            this.label211.Text = "プレゼンボード・ウォークスルー講習";
            // 
            // pictureBox33
            // 
            this.pictureBox33.BackColor = System.Drawing.Color.White;
            this.pictureBox33.Cursor = System.Windows.Forms.Cursors.Hand;
            this.pictureBox33.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox33.Image")));
            this.pictureBox33.Location = new System.Drawing.Point(38, 56);
            this.pictureBox33.Name = "pictureBox33";
            this.pictureBox33.Size = new System.Drawing.Size(232, 148);
            this.pictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox33.TabIndex = NewIconDays;
            this.pictureBox33.TabStop = false;
            // 
            // button_OnlineKousyuMoushikomi
            // 
            this.button_OnlineKousyuMoushikomi.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(128)))), ((int)(((byte)(0)))));
            this.button_OnlineKousyuMoushikomi.FlatAppearance.BorderSize = 0;
            this.button_OnlineKousyuMoushikomi.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_OnlineKousyuMoushikomi.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_OnlineKousyuMoushikomi.ForeColor = System.Drawing.Color.White;
            this.button_OnlineKousyuMoushikomi.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_OnlineKousyuMoushikomi.Location = new System.Drawing.Point(730, 181);
            this.button_OnlineKousyuMoushikomi.Name = "button_OnlineKousyuMoushikomi";
            this.button_OnlineKousyuMoushikomi.Size = new System.Drawing.Size(256, 36);
            this.button_OnlineKousyuMoushikomi.TabIndex = 306;
            this.button_OnlineKousyuMoushikomi.Text = "オンライン講習申し込み";
            this.button_OnlineKousyuMoushikomi.UseVisualStyleBackColor = false;
            this.button_OnlineKousyuMoushikomi.Click += new System.EventHandler(this.button_OnlineKousyuMoushikomi_Click);
            // 
            // label207
            // 
            this.label207.AutoSize = true;
            this.label207.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label207.ForeColor = System.Drawing.Color.Black;
            this.label207.Location = new System.Drawing.Point(28, 188);
            this.label207.Name = "label207";
            this.label207.Size = new System.Drawing.Size(595, 23);
            this.label207.TabIndex = 305;
            this.label207.Text = "マンツーマン講習をオンラインで受講ご希望の方はこちらからお申込みいただけます。";
            // 
            // button_lesn1mv04
            // 
            this.button_lesn1mv04.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_lesn1mv04.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_lesn1mv04.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            this.button_lesn1mv04.Image = ((System.Drawing.Image)(resources.GetObject("button_lesn1mv04.Image")));
            this.button_lesn1mv04.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.button_lesn1mv04.Location = new System.Drawing.Point(741, 552);
            this.button_lesn1mv04.Name = "button_lesn1mv04";
            this.button_lesn1mv04.Size = new System.Drawing.Size(181, 102);
            this.button_lesn1mv04.TabIndex = 304;
            this.button_lesn1mv04.Text = "P99～P111\r\n10.立面図の作成～\r\n11.レイアウト印刷";
            this.button_lesn1mv04.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.button_lesn1mv04.UseVisualStyleBackColor = false;
            this.button_lesn1mv04.Click += new System.EventHandler(this.button_lesn1mv_Click);
            // 
            // button_lesn1mv02
            // 
            this.button_lesn1mv02.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_lesn1mv02.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_lesn1mv02.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            this.button_lesn1mv02.Image = ((System.Drawing.Image)(resources.GetObject("button_lesn1mv02.Image")));
            this.button_lesn1mv02.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.button_lesn1mv02.Location = new System.Drawing.Point(322, 552);
            this.button_lesn1mv02.Name = "button_lesn1mv02";
            this.button_lesn1mv02.Size = new System.Drawing.Size(181, 102);
            this.button_lesn1mv02.TabIndex = 303;
            this.button_lesn1mv02.Text = "P57～P75\r\n4.階段・地面の作成～\r\n6.エクステリア商品の配置";
            this.button_lesn1mv02.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.button_lesn1mv02.UseVisualStyleBackColor = false;
            this.button_lesn1mv02.Click += new System.EventHandler(this.button_lesn1mv_Click);
            // 
            // button_lesn1mv01
            // 
            this.button_lesn1mv01.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_lesn1mv01.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_lesn1mv01.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            this.button_lesn1mv01.Image = ((System.Drawing.Image)(resources.GetObject("button_lesn1mv01.Image")));
            this.button_lesn1mv01.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.button_lesn1mv01.Location = new System.Drawing.Point(123, 552);
            this.button_lesn1mv01.Name = "button_lesn1mv01";
            this.button_lesn1mv01.Size = new System.Drawing.Size(181, 102);
            this.button_lesn1mv01.TabIndex = 302;
            this.button_lesn1mv01.Text = "P36～P56\r\n2.敷地・道路入力～\r\n3.壁の作成";
            this.button_lesn1mv01.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.button_lesn1mv01.UseVisualStyleBackColor = false;
            this.button_lesn1mv01.Click += new System.EventHandler(this.button_lesn1mv_Click);
            // 
            // button_lesn1mv03
            // 
            this.button_lesn1mv03.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_lesn1mv03.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_lesn1mv03.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(64)))), ((int)(((byte)(64)))), ((int)(((byte)(64)))));
            this.button_lesn1mv03.Image = ((System.Drawing.Image)(resources.GetObject("button_lesn1mv03.Image")));
            this.button_lesn1mv03.ImageAlign = System.Drawing.ContentAlignment.BottomCenter;
            this.button_lesn1mv03.Location = new System.Drawing.Point(531, 552);
            this.button_lesn1mv03.Name = "button_lesn1mv03";
            this.button_lesn1mv03.Size = new System.Drawing.Size(181, 102);
            this.button_lesn1mv03.TabIndex = 301;
            this.button_lesn1mv03.Text = "P76～P97\r\n7.植栽の配置～\r\n9.平面図の作成";
            this.button_lesn1mv03.TextAlign = System.Drawing.ContentAlignment.TopCenter;
            this.button_lesn1mv03.UseVisualStyleBackColor = false;
            this.button_lesn1mv03.Click += new System.EventHandler(this.button_lesn1mv_Click);
            // 
            // label206
            // 
            this.label206.AutoSize = true;
            this.label206.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label206.ForeColor = System.Drawing.Color.Black;
            this.label206.Location = new System.Drawing.Point(28, 526);
            this.label206.Name = "label206";
            this.label206.Size = new System.Drawing.Size(308, 23);
            this.label206.TabIndex = 299;
            this.label206.Text = "Lesson1マニュアルを動画で学習できます。";
            // 
            // pictureBox32
            // 
            this.pictureBox32.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox32.Image")));
            this.pictureBox32.Location = new System.Drawing.Point(20, 464);
            this.pictureBox32.Name = "pictureBox32";
            this.pictureBox32.Size = new System.Drawing.Size(112, 59);
            this.pictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox32.TabIndex = 297;
            this.pictureBox32.TabStop = false;
            // 
            // label205
            // 
            this.label205.AutoSize = true;
            this.label205.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label205.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label205.Location = new System.Drawing.Point(126, 478);
            this.label205.Name = "label205";
            this.label205.Size = new System.Drawing.Size(362, 33);
            this.label205.TabIndex = 296;
            this.label205.Text = "BELRETO Lesson1マニュアル動画";
            // 
            // button1
            // 
            this.button1.BackColor = System.Drawing.Color.SteelBlue;
            this.button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button1.ForeColor = System.Drawing.Color.White;
            this.button1.Location = new System.Drawing.Point(714, 747);
            this.button1.Name = "button1";
            this.button1.Size = new System.Drawing.Size(256, 39);
            this.button1.TabIndex = 293;
            this.button1.Text = "RIKTVを観る";
            this.button1.UseVisualStyleBackColor = false;
            this.button1.Click += new System.EventHandler(this.button1_Click);
            // 
            // label198
            // 
            this.label198.AutoSize = true;
            this.label198.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label198.ForeColor = System.Drawing.Color.Black;
            this.label198.Location = new System.Drawing.Point(31, 755);
            this.label198.Name = "label198";
            this.label198.Size = new System.Drawing.Size(670, 23);
            this.label198.TabIndex = 291;
            this.label198.Text = "YouTubeチャンネル「RIKTV」にて、RIKCAD新機能やエクステリアセミナーを配信しています。";
            // 
            // pictureBox29
            // 
            this.pictureBox29.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox29.Image")));
            this.pictureBox29.Location = new System.Drawing.Point(29, 694);
            this.pictureBox29.Name = "pictureBox29";
            this.pictureBox29.Size = new System.Drawing.Size(89, 58);
            this.pictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox29.TabIndex = 290;
            this.pictureBox29.TabStop = false;
            // 
            // label158
            // 
            this.label158.AutoSize = true;
            this.label158.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label158.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label158.Location = new System.Drawing.Point(127, 709);
            this.label158.Name = "label158";
            this.label158.Size = new System.Drawing.Size(89, 33);
            this.label158.TabIndex = 289;
            this.label158.Text = "RIKTV";
            // 
            // pictureBox28
            // 
            this.pictureBox28.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox28.Image")));
            this.pictureBox28.Location = new System.Drawing.Point(21, 824);
            this.pictureBox28.Name = "pictureBox28";
            this.pictureBox28.Size = new System.Drawing.Size(112, 59);
            this.pictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox28.TabIndex = 288;
            this.pictureBox28.TabStop = false;
            // 
            // pictureBox27
            // 
            this.pictureBox27.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox27.Image")));
            this.pictureBox27.Location = new System.Drawing.Point(13, 14);
            this.pictureBox27.Name = "pictureBox27";
            this.pictureBox27.Size = new System.Drawing.Size(112, 59);
            this.pictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox27.TabIndex = 287;
            this.pictureBox27.TabStop = false;
            // 
            // label161
            // 
            this.label161.AutoSize = true;
            this.label161.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label161.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label161.Location = new System.Drawing.Point(127, 838);
            this.label161.Name = "label161";
            this.label161.Size = new System.Drawing.Size(213, 33);
            this.label161.TabIndex = 286;
            this.label161.Text = "プレミアムセミナー";
            // 
            // pictureBox26
            // 
            this.pictureBox26.Location = new System.Drawing.Point(33, 3533);
            this.pictureBox26.Name = "pictureBox26";
            this.pictureBox26.Size = new System.Drawing.Size(929, 25);
            this.pictureBox26.TabIndex = 32;
            this.pictureBox26.TabStop = false;
            // 
            // button_semiFukuoka
            // 
            this.button_semiFukuoka.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.button_semiFukuoka.FlatAppearance.BorderSize = 0;
            this.button_semiFukuoka.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_semiFukuoka.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_semiFukuoka.ForeColor = System.Drawing.Color.White;
            this.button_semiFukuoka.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_semiFukuoka.Location = new System.Drawing.Point(840, 118);
            this.button_semiFukuoka.Name = "button_semiFukuoka";
            this.button_semiFukuoka.Size = new System.Drawing.Size(146, 36);
            this.button_semiFukuoka.TabIndex = 284;
            this.button_semiFukuoka.Text = "福岡";
            this.button_semiFukuoka.UseVisualStyleBackColor = false;
            this.button_semiFukuoka.Click += new System.EventHandler(this.button_semiEigyosyo_Click);
            // 
            // label172
            // 
            this.label172.AutoSize = true;
            this.label172.Font = new System.Drawing.Font("メイリオ", 16.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label172.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label172.Location = new System.Drawing.Point(120, 25);
            this.label172.Name = "label172";
            this.label172.Size = new System.Drawing.Size(345, 33);
            this.label172.TabIndex = 2;
            this.label172.Text = "セミナー・講習・検定試験の案内";
            // 
            // button_semiHiroshima
            // 
            this.button_semiHiroshima.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.button_semiHiroshima.FlatAppearance.BorderSize = 0;
            this.button_semiHiroshima.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_semiHiroshima.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_semiHiroshima.ForeColor = System.Drawing.Color.White;
            this.button_semiHiroshima.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_semiHiroshima.Location = new System.Drawing.Point(678, 118);
            this.button_semiHiroshima.Name = "button_semiHiroshima";
            this.button_semiHiroshima.Size = new System.Drawing.Size(146, 36);
            this.button_semiHiroshima.TabIndex = 283;
            this.button_semiHiroshima.Text = "広島";
            this.button_semiHiroshima.UseVisualStyleBackColor = false;
            this.button_semiHiroshima.Click += new System.EventHandler(this.button_semiEigyosyo_Click);
            // 
            // label159
            // 
            this.label159.AutoSize = true;
            this.label159.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label159.ForeColor = System.Drawing.Color.Black;
            this.label159.Location = new System.Drawing.Point(8, 77);
            this.label159.Name = "label159";
            this.label159.Size = new System.Drawing.Size(572, 36);
            this.label159.TabIndex = 275;
            this.label159.Text = "エグザンプル社の各営業所では、年間を通じて各種テーマの講習セミナーを開催しています。\r\n※新型コロナウイルス感染拡大防止の為、各営業所開催の講習・セミナーは変更となる事がございます。" +
    "";
            // 
            // button_semiOsaka
            // 
            this.button_semiOsaka.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.button_semiOsaka.FlatAppearance.BorderSize = 0;
            this.button_semiOsaka.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_semiOsaka.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_semiOsaka.ForeColor = System.Drawing.Color.White;
            this.button_semiOsaka.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_semiOsaka.Location = new System.Drawing.Point(516, 118);
            this.button_semiOsaka.Name = "button_semiOsaka";
            this.button_semiOsaka.Size = new System.Drawing.Size(146, 36);
            this.button_semiOsaka.TabIndex = 282;
            this.button_semiOsaka.Text = "大阪";
            this.button_semiOsaka.UseVisualStyleBackColor = false;
            this.button_semiOsaka.Click += new System.EventHandler(this.button_semiEigyosyo_Click);
            // 
            // button_semiSendai
            // 
            this.button_semiSendai.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.button_semiSendai.FlatAppearance.BorderSize = 0;
            this.button_semiSendai.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_semiSendai.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_semiSendai.ForeColor = System.Drawing.Color.White;
            this.button_semiSendai.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_semiSendai.Location = new System.Drawing.Point(30, 118);
            this.button_semiSendai.Name = "button_semiSendai";
            this.button_semiSendai.Size = new System.Drawing.Size(146, 36);
            this.button_semiSendai.TabIndex = 279;
            this.button_semiSendai.Text = "仙台";
            this.button_semiSendai.UseVisualStyleBackColor = false;
            this.button_semiSendai.Click += new System.EventHandler(this.button_semiEigyosyo_Click);
            // 
            // button_semiNagoya
            // 
            this.button_semiNagoya.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.button_semiNagoya.FlatAppearance.BorderSize = 0;
            this.button_semiNagoya.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_semiNagoya.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_semiNagoya.ForeColor = System.Drawing.Color.White;
            this.button_semiNagoya.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_semiNagoya.Location = new System.Drawing.Point(354, 118);
            this.button_semiNagoya.Name = "button_semiNagoya";
            this.button_semiNagoya.Size = new System.Drawing.Size(146, 36);
            this.button_semiNagoya.TabIndex = 281;
            this.button_semiNagoya.Text = "名古屋";
            this.button_semiNagoya.UseVisualStyleBackColor = false;
            this.button_semiNagoya.Click += new System.EventHandler(this.button_semiEigyosyo_Click);
            // 
            // button_semiTokyo
            // 
            this.button_semiTokyo.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.button_semiTokyo.FlatAppearance.BorderSize = 0;
            this.button_semiTokyo.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_semiTokyo.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_semiTokyo.ForeColor = System.Drawing.Color.White;
            this.button_semiTokyo.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_semiTokyo.Location = new System.Drawing.Point(192, 118);
            this.button_semiTokyo.Name = "button_semiTokyo";
            this.button_semiTokyo.Size = new System.Drawing.Size(146, 36);
            this.button_semiTokyo.TabIndex = 280;
            this.button_semiTokyo.Text = "東京";
            this.button_semiTokyo.UseVisualStyleBackColor = false;
            this.button_semiTokyo.Click += new System.EventHandler(this.button_semiEigyosyo_Click);
            // 
            // label57
            // 
            this.label57.AutoSize = true;
            this.label57.Location = new System.Drawing.Point(673, 1008);
            this.label57.Name = "label57";
            this.label57.Size = new System.Drawing.Size(159, 36);
            this.label57.TabIndex = 18;
            this.label57.Text = "デュアルモニタ（2画面）で\r\nマニュアルを";
            this.label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.label57.Visible = false;
            // 
            // panel12
            // 
            this.panel12.BackColor = System.Drawing.Color.White;
            this.panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel12.Controls.Add(this.pictureBox25);
            this.panel12.Controls.Add(this.pictureBox24);
            this.panel12.Location = new System.Drawing.Point(675, 1016);
            this.panel12.Name = "panel12";
            this.panel12.Size = new System.Drawing.Size(207, 141);
            this.panel12.TabIndex = 19;
            this.panel12.Visible = false;
            // 
            // pictureBox25
            // 
            this.pictureBox25.BackColor = System.Drawing.Color.White;
            this.pictureBox25.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox25.Image")));
            this.pictureBox25.Location = new System.Drawing.Point(99, 27);
            this.pictureBox25.Name = "pictureBox25";
            this.pictureBox25.Size = new System.Drawing.Size(103, 85);
            this.pictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox25.TabIndex = NewIconDays;
            this.pictureBox25.TabStop = false;
            // 
            // pictureBox24
            // 
            this.pictureBox24.BackColor = System.Drawing.Color.White;
            this.pictureBox24.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox24.Image")));
            this.pictureBox24.Location = new System.Drawing.Point(3, 44);
            this.pictureBox24.Name = "pictureBox24";
            this.pictureBox24.Size = new System.Drawing.Size(103, 85);
            this.pictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox24.TabIndex = 14;
            this.pictureBox24.TabStop = false;
            // 
            // label53
            // 
            this.label53.AutoSize = true;
            this.label53.Location = new System.Drawing.Point(393, 1007);
            this.label53.Name = "label53";
            this.label53.Size = new System.Drawing.Size(176, 36);
            this.label53.TabIndex = NewIconDays;
            this.label53.Text = "スマートフォンやタブレットで\r\nマニュアルを見ながら";
            this.label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            this.label53.Visible = false;
            // 
            // label50
            // 
            this.label50.AutoSize = true;
            this.label50.Location = new System.Drawing.Point(167, 1007);
            this.label50.Name = "label50";
            this.label50.Size = new System.Drawing.Size(128, 18);
            this.label50.TabIndex = NewIconDays;
            this.label50.Text = "マニュアルを印刷して";
            this.label50.Visible = false;
            // 
            // panel10
            // 
            this.panel10.BackColor = System.Drawing.Color.White;
            this.panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel10.Controls.Add(this.pictureBox22);
            this.panel10.Controls.Add(this.pictureBox23);
            this.panel10.Location = new System.Drawing.Point(395, 1017);
            this.panel10.Name = "panel10";
            this.panel10.Size = new System.Drawing.Size(207, 141);
            this.panel10.TabIndex = 17;
            this.panel10.Visible = false;
            // 
            // pictureBox22
            // 
            this.pictureBox22.BackColor = System.Drawing.Color.White;
            this.pictureBox22.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox22.Image")));
            this.pictureBox22.Location = new System.Drawing.Point(-13, NewIconDays);
            this.pictureBox22.Name = "pictureBox22";
            this.pictureBox22.Size = new System.Drawing.Size(105, 100);
            this.pictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox22.TabIndex = 14;
            this.pictureBox22.TabStop = false;
            // 
            // pictureBox23
            // 
            this.pictureBox23.BackColor = System.Drawing.Color.White;
            this.pictureBox23.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox23.Image")));
            this.pictureBox23.Location = new System.Drawing.Point(32, 13);
            this.pictureBox23.Name = "pictureBox23";
            this.pictureBox23.Size = new System.Drawing.Size(196, 116);
            this.pictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox23.TabIndex = 16;
            this.pictureBox23.TabStop = false;
            // 
            // panel5
            // 
            this.panel5.BackColor = System.Drawing.Color.White;
            this.panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel5.Controls.Add(this.pictureBox21);
            this.panel5.Location = new System.Drawing.Point(144, 1017);
            this.panel5.Name = "panel5";
            this.panel5.Size = new System.Drawing.Size(207, 141);
            this.panel5.TabIndex = 16;
            this.panel5.Visible = false;
            // 
            // pictureBox21
            // 
            this.pictureBox21.BackColor = System.Drawing.Color.White;
            this.pictureBox21.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox21.Image")));
            this.pictureBox21.Location = new System.Drawing.Point(10, -1);
            this.pictureBox21.Name = "pictureBox21";
            this.pictureBox21.Size = new System.Drawing.Size(181, 140);
            this.pictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox21.TabIndex = 14;
            this.pictureBox21.TabStop = false;
            // 
            // label49
            // 
            this.label49.AutoSize = true;
            this.label49.Font = new System.Drawing.Font("メイリオ", 10.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label49.ForeColor = System.Drawing.Color.Black;
            this.label49.Location = new System.Drawing.Point(36, 990);
            this.label49.Name = "label49";
            this.label49.Size = new System.Drawing.Size(70, 23);
            this.label49.TabIndex = 13;
            this.label49.Text = "ご利用例";
            this.label49.Visible = false;
            // 
            // label48
            // 
            this.label48.AutoSize = true;
            this.label48.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label48.ForeColor = System.Drawing.Color.Black;
            this.label48.Location = new System.Drawing.Point(26, 1175);
            this.label48.Name = "label48";
        }
    }
}

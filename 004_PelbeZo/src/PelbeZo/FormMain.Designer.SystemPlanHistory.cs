using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.ServiceModel;
using System.Drawing;
using System.Timers;
using System.IO.Packaging;
using System.Security.Principal;
using System.Security.Policy;


namespace PelbeZo
{
    public partial class FormMain : Form
    {
        private void InitializeComponentPart4()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormMain));
            System.Windows.Forms.ListViewItem listViewItem1 = new System.Windows.Forms.ListViewItem(new System.Windows.Forms.ListViewItem.ListViewSubItem[] {
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, ""),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "購入されていません"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "お問い合わせ", System.Drawing.Color.Red, System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128))))}, -1);
            System.Windows.Forms.ListViewItem listViewItem2 = new System.Windows.Forms.ListViewItem(new System.Windows.Forms.ListViewItem.ListViewSubItem[] {
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, ""),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "購入されていません"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "お問い合わせ", System.Drawing.Color.Red, System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128))))}, -1);
            System.Windows.Forms.ListViewItem listViewItem3 = new System.Windows.Forms.ListViewItem(new string[] {
            "",
            "2016/10/01",
            "8",
            "最新バージョンです"}, -1, System.Drawing.SystemColors.MenuHighlight, System.Drawing.Color.Empty, null);
            System.Windows.Forms.ListViewItem listViewItem5 = new System.Windows.Forms.ListViewItem(new System.Windows.Forms.ListViewItem.ListViewSubItem[] {
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, ""),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "2014/08/09"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "6"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "旧バージョンです", System.Drawing.Color.Red, System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128))))}, -1);
            System.Windows.Forms.ListViewItem listViewItem6 = new System.Windows.Forms.ListViewItem(new System.Windows.Forms.ListViewItem.ListViewSubItem[] {
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, ""),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "2014/08/01"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "6"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "旧バージョンです", System.Drawing.Color.Red, System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128))))}, -1);
            System.Windows.Forms.ListViewItem listViewItem7 = new System.Windows.Forms.ListViewItem(new System.Windows.Forms.ListViewItem.ListViewSubItem[] {
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, ""),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "2012/07/01"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "4"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "旧バージョンです", System.Drawing.Color.Red, System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128))))}, -1);
            System.Windows.Forms.ListViewItem listViewItem8 = new System.Windows.Forms.ListViewItem(new string[] {
            "",
            "彩【新緑編】",
            "",
            "",
            ""}, -1);
            System.Windows.Forms.ListViewItem listViewItem9 = new System.Windows.Forms.ListViewItem(new System.Windows.Forms.ListViewItem.ListViewSubItem[] {
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, ""),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "彩【樹木編】"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "-"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "購入されていません", System.Drawing.Color.Red, System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128))))}, -1);
            System.Windows.Forms.ListViewItem listViewItem10 = new System.Windows.Forms.ListViewItem(new string[] {
            "",
            "彩【草花編】",
            "2016/09/01",
            ""}, -1);
            System.Windows.Forms.ListViewItem listViewItem11 = new System.Windows.Forms.ListViewItem(new string[] {
            "",
            "彩【四季編】",
            "2016/09/01",
            ""}, -1);
            System.Windows.Forms.ListViewItem listViewItem12 = new System.Windows.Forms.ListViewItem(new System.Windows.Forms.ListViewItem.ListViewSubItem[] {
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, ""),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "添景工房【RIKCAD編】"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "購入されてません"),
            new System.Windows.Forms.ListViewItem.ListViewSubItem(null, "製品内容を見る", System.Drawing.Color.Red, System.Drawing.SystemColors.Window, new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128))))}, -1);
            System.Windows.Forms.ListViewItem listViewItem13 = new System.Windows.Forms.ListViewItem(new string[] {
            "",
            "添景工房【和風編】",
            "2016/09/01",
            ""}, -1);
            System.Windows.Forms.ListViewItem listViewItem14 = new System.Windows.Forms.ListViewItem(new string[] {
            "",
            "添景工房【ライフスタイル編】",
            "2016/09/01",
            ""}, -1);
            this.panel2.Size = new System.Drawing.Size(470, 270);
            this.panel2.TabIndex = 294;
            // 
            // pictureBox4
            // 
            this.pictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox4.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox4.Image")));
            this.pictureBox4.Location = new System.Drawing.Point(84, 18);
            this.pictureBox4.Name = "pictureBox4";
            this.pictureBox4.Size = new System.Drawing.Size(302, 152);
            this.pictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
            this.pictureBox4.TabIndex = 296;
            this.pictureBox4.TabStop = false;
            // 
            // label_EXkouzaLink
            // 
            this.label_EXkouzaLink.AutoSize = true;
            this.label_EXkouzaLink.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_EXkouzaLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_EXkouzaLink.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_EXkouzaLink.Location = new System.Drawing.Point(107, 175);
            this.label_EXkouzaLink.Name = "label_EXkouzaLink";
            this.label_EXkouzaLink.Size = new System.Drawing.Size(202, 28);
            this.label_EXkouzaLink.TabIndex = 295;
            this.label_EXkouzaLink.Text = "エクステリア通信講座";
            this.label_EXkouzaLink.Click += new System.EventHandler(this.label_EXkouzaLink_Click);
            // 
            // label18
            // 
            this.label18.AutoSize = true;
            this.label18.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label18.ForeColor = System.Drawing.Color.Black;
            this.label18.Location = new System.Drawing.Point(76, 212);
            this.label18.Name = "label18";
            this.label18.Size = new System.Drawing.Size(250, 34);
            this.label18.TabIndex = 294;
            this.label18.Text = "仕事をしながら、プランニングの基礎から\r\n応用まで無理のないペースで学ぶ事が出来ます。";
            // 
            // panel1
            // 
            this.panel1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(244)))), ((int)(((byte)(244)))), ((int)(((byte)(240)))));
            this.panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel1.Controls.Add(this.pictureBox3);
            this.panel1.Controls.Add(this.label_CADopeLink);
            this.panel1.Controls.Add(this.label15);
            this.panel1.Location = new System.Drawing.Point(45, 74);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(470, 270);
            this.panel1.TabIndex = 293;
            // 
            // pictureBox3
            // 
            this.pictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox3.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox3.Image")));
            this.pictureBox3.Location = new System.Drawing.Point(84, 18);
            this.pictureBox3.Name = "pictureBox3";
            this.pictureBox3.Size = new System.Drawing.Size(302, 152);
            this.pictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
            this.pictureBox3.TabIndex = 293;
            this.pictureBox3.TabStop = false;
            // 
            // label_CADopeLink
            // 
            this.label_CADopeLink.AutoSize = true;
            this.label_CADopeLink.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_CADopeLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_CADopeLink.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_CADopeLink.Location = new System.Drawing.Point(81, 175);
            this.label_CADopeLink.Name = "label_CADopeLink";
            this.label_CADopeLink.Size = new System.Drawing.Size(244, 28);
            this.label_CADopeLink.TabIndex = 295;
            this.label_CADopeLink.Text = "CADオペレーター養成講座";
            this.label_CADopeLink.Click += new System.EventHandler(this.label_CADopeLink_Click);
            // 
            // label15
            // 
            this.label15.AutoSize = true;
            this.label15.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label15.ForeColor = System.Drawing.Color.Black;
            this.label15.Location = new System.Drawing.Point(94, 212);
            this.label15.Name = "label15";
            this.label15.Size = new System.Drawing.Size(217, 34);
            this.label15.TabIndex = 294;
            this.label15.Text = "CADオペレーターを養成するプログラム・\r\nカリキュラムをご用意しています。";
            // 
            // label14
            // 
            this.label14.AutoSize = true;
            this.label14.Font = new System.Drawing.Font("メイリオ", 19.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label14.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label14.Location = new System.Drawing.Point(273, 18);
            this.label14.Name = "label14";
            this.label14.Size = new System.Drawing.Size(423, 41);
            this.label14.TabIndex = 287;
            this.label14.Text = "教育・人材育成をご支援します！";
            // 
            // panel_Teian
            // 
            this.panel_Teian.BackColor = System.Drawing.Color.White;
            this.panel_Teian.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel_Teian.Controls.Add(this.panel6);
            this.panel_Teian.Controls.Add(this.panel7);
            this.panel_Teian.Controls.Add(this.panel8);
            this.panel_Teian.Controls.Add(this.panel9);
            this.panel_Teian.Controls.Add(this.label27);
            this.panel_Teian.Location = new System.Drawing.Point(7, 104);
            this.panel_Teian.Name = "panel_Teian";
            this.panel_Teian.Size = new System.Drawing.Size(1026, 85);
            this.panel_Teian.TabIndex = 295;
            // 
            // panel6
            // 
            this.panel6.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(244)))), ((int)(((byte)(244)))), ((int)(((byte)(240)))));
            this.panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel6.Controls.Add(this.pictureBox17);
            this.panel6.Controls.Add(this.pictureBox7);
            this.panel6.Controls.Add(this.label_IPLink);
            this.panel6.Controls.Add(this.label17);
            this.panel6.Location = new System.Drawing.Point(547, 360);
            this.panel6.Name = "panel6";
            this.panel6.Size = new System.Drawing.Size(470, 270);
            this.panel6.TabIndex = 296;
            // 
            // pictureBox17
            // 
            this.pictureBox17.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox17.Image")));
            this.pictureBox17.Location = new System.Drawing.Point(87, 16);
            this.pictureBox17.Name = "pictureBox17";
            this.pictureBox17.Size = new System.Drawing.Size(168, 31);
            this.pictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox17.TabIndex = 299;
            this.pictureBox17.TabStop = false;
            // 
            // pictureBox7
            // 
            this.pictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox7.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox7.Image")));
            this.pictureBox7.Location = new System.Drawing.Point(84, 14);
            this.pictureBox7.Name = "pictureBox7";
            this.pictureBox7.Size = new System.Drawing.Size(300, 150);
            this.pictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.pictureBox7.TabIndex = 296;
            this.pictureBox7.TabStop = false;
            // 
            // label_IPLink
            // 
            this.label_IPLink.AutoSize = true;
            this.label_IPLink.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_IPLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_IPLink.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_IPLink.Location = new System.Drawing.Point(84, 171);
            this.label_IPLink.Name = "label_IPLink";
            this.label_IPLink.Size = new System.Drawing.Size(126, 28);
            this.label_IPLink.TabIndex = 295;
            this.label_IPLink.Text = "製品カタログ";
            this.label_IPLink.Click += new System.EventHandler(this.label_IPLink_Click);
            // 
            // label17
            // 
            this.label17.AutoSize = true;
            this.label17.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label17.ForeColor = System.Drawing.Color.Black;
            this.label17.Location = new System.Drawing.Point(75, 214);
            this.label17.Name = "label17";
            this.label17.Size = new System.Drawing.Size(250, 34);
            this.label17.TabIndex = 294;
            this.label17.Text = "エクステリア・外構工事に欠かせないアイテム・\r\n製品を様々な方法で検索できます。";
            // 
            // panel7
            // 
            this.panel7.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(244)))), ((int)(((byte)(244)))), ((int)(((byte)(240)))));
            this.panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel7.Controls.Add(this.pictureBox18);
            this.panel7.Controls.Add(this.pictureBox8);
            this.panel7.Controls.Add(this.label_EPLink);
            this.panel7.Controls.Add(this.label21);
            this.panel7.Location = new System.Drawing.Point(46, 358);
            this.panel7.Name = "panel7";
            this.panel7.Size = new System.Drawing.Size(470, 270);
            this.panel7.TabIndex = 295;
            // 
            // pictureBox18
            // 
            this.pictureBox18.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox18.Image")));
            this.pictureBox18.Location = new System.Drawing.Point(219, 18);
            this.pictureBox18.Name = "pictureBox18";
            this.pictureBox18.Size = new System.Drawing.Size(168, 31);
            this.pictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.pictureBox18.TabIndex = 300;
            this.pictureBox18.TabStop = false;
            // 
            // pictureBox8
            // 
            this.pictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox8.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox8.Image")));
            this.pictureBox8.Location = new System.Drawing.Point(86, 16);
            this.pictureBox8.Name = "pictureBox8";
            this.pictureBox8.Size = new System.Drawing.Size(302, 152);
            this.pictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize;
            this.pictureBox8.TabIndex = 296;
            this.pictureBox8.TabStop = false;
            // 
            // label_EPLink
            // 
            this.label_EPLink.AutoSize = true;
            this.label_EPLink.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_EPLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_EPLink.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_EPLink.Location = new System.Drawing.Point(84, 173);
            this.label_EPLink.Name = "label_EPLink";
            this.label_EPLink.Size = new System.Drawing.Size(107, 28);
            this.label_EPLink.TabIndex = 295;
            this.label_EPLink.Text = "プラン検索";
            this.label_EPLink.Click += new System.EventHandler(this.label_EPLink_Click);
            // 
            // label21
            // 
            this.label21.AutoSize = true;
            this.label21.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label21.ForeColor = System.Drawing.Color.Black;
            this.label21.Location = new System.Drawing.Point(75, 212);
            this.label21.Name = "label21";
            this.label21.Size = new System.Drawing.Size(250, 34);
            this.label21.TabIndex = 294;
            this.label21.Text = "最新のメーカー製品を使用したメーカーオリジナ\r\nルのプランが無料でダウンロード可能！";
            // 
            // panel8
            // 
            this.panel8.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(244)))), ((int)(((byte)(244)))), ((int)(((byte)(240)))));
            this.panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel8.Controls.Add(this.pictureBox16);
            this.panel8.Controls.Add(this.pictureBox9);
            this.panel8.Controls.Add(this.label_GPLink);
            this.panel8.Controls.Add(this.label24);
            this.panel8.Location = new System.Drawing.Point(548, 74);
            this.panel8.Name = "panel8";
            this.panel8.Size = new System.Drawing.Size(470, 270);
            this.panel8.TabIndex = 294;
            // 
            // pictureBox16
            // 
            this.pictureBox16.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox16.Image")));
            this.pictureBox16.Location = new System.Drawing.Point(209, 138);
            this.pictureBox16.Name = "pictureBox16";
            this.pictureBox16.Size = new System.Drawing.Size(168, 31);
            this.pictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox16.TabIndex = 298;
            this.pictureBox16.TabStop = false;
            // 
            // pictureBox9
            // 
            this.pictureBox9.BackColor = System.Drawing.Color.White;
            this.pictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox9.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox9.Image")));
            this.pictureBox9.Location = new System.Drawing.Point(77, 19);
            this.pictureBox9.Name = "pictureBox9";
            this.pictureBox9.Size = new System.Drawing.Size(302, 152);
            this.pictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.pictureBox9.TabIndex = 296;
            this.pictureBox9.TabStop = false;
            // 
            // label_GPLink
            // 
            this.label_GPLink.AutoSize = true;
            this.label_GPLink.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_GPLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_GPLink.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_GPLink.Location = new System.Drawing.Point(83, 175);
            this.label_GPLink.Name = "label_GPLink";
            this.label_GPLink.Size = new System.Drawing.Size(107, 28);
            this.label_GPLink.TabIndex = 295;
            this.label_GPLink.Text = "施工例検索";
            this.label_GPLink.Click += new System.EventHandler(this.label_GPLink_Click);
            // 
            // label24
            // 
            this.label24.AutoSize = true;
            this.label24.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label24.ForeColor = System.Drawing.Color.Black;
            this.label24.Location = new System.Drawing.Point(89, 212);
            this.label24.Name = "label24";
            this.label24.Size = new System.Drawing.Size(228, 34);
            this.label24.TabIndex = 294;
            this.label24.Text = "実例と地域で外構業者が探せるエクステリア\r\nと庭の情報サイト";
            // 
            // panel9
            // 
            this.panel9.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(244)))), ((int)(((byte)(244)))), ((int)(((byte)(240)))));
            this.panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel9.Controls.Add(this.pictureBox10);
            this.panel9.Controls.Add(this.label_saiteLink);
            this.panel9.Controls.Add(this.label26);
            this.panel9.Location = new System.Drawing.Point(45, 74);
            this.panel9.Name = "panel9";
            this.panel9.Size = new System.Drawing.Size(470, 270);
            this.panel9.TabIndex = 293;
            // 
            // pictureBox10
            // 
            this.pictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox10.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox10.Image")));
            this.pictureBox10.Location = new System.Drawing.Point(84, 22);
            this.pictureBox10.Name = "pictureBox10";
            this.pictureBox10.Size = new System.Drawing.Size(302, 152);
            this.pictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox10.TabIndex = 293;
            this.pictureBox10.TabStop = false;
            // 
            // label_saiteLink
            // 
            this.label_saiteLink.AutoSize = true;
            this.label_saiteLink.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_saiteLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_saiteLink.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_saiteLink.Location = new System.Drawing.Point(81, 177);
            this.label_saiteLink.Name = "label_saiteLink";
            this.label_saiteLink.Size = new System.Drawing.Size(88, 28);
            this.label_saiteLink.TabIndex = 295;
            this.label_saiteLink.Text = "植栽提案";
            this.label_saiteLink.Click += new System.EventHandler(this.label_saiteLink_Click);
            // 
            // label26
            // 
            this.label26.AutoSize = true;
            this.label26.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label26.ForeColor = System.Drawing.Color.Black;
            this.label26.Location = new System.Drawing.Point(75, 214);
            this.label26.Name = "label26";
            this.label26.Size = new System.Drawing.Size(250, 34);
            this.label26.TabIndex = 294;
            this.label26.Text = "植栽提案についてのお困り事をサポートします！\r\nエクステリア植栽の検索＆購入が可能です。";
            // 
            // label27
            // 
            this.label27.AutoSize = true;
            this.label27.Font = new System.Drawing.Font("メイリオ", 19.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label27.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label27.Location = new System.Drawing.Point(306, 18);
            this.label27.Name = "label27";
            this.label27.Size = new System.Drawing.Size(369, 41);
            this.label27.TabIndex = 287;
            this.label27.Text = "設計・提案をご支援します！";
            // 
            // panel_Kokyaku
            // 
            this.panel_Kokyaku.BackColor = System.Drawing.Color.White;
            this.panel_Kokyaku.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel_Kokyaku.Controls.Add(this.panel11);
            this.panel_Kokyaku.Controls.Add(this.panel13);
            this.panel_Kokyaku.Controls.Add(this.label36);
            this.panel_Kokyaku.Location = new System.Drawing.Point(7, 26);
            this.panel_Kokyaku.Name = "panel_Kokyaku";
            this.panel_Kokyaku.Size = new System.Drawing.Size(1026, 72);
            this.panel_Kokyaku.TabIndex = 296;
            // 
            // panel11
            // 
            this.panel11.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(244)))), ((int)(((byte)(244)))), ((int)(((byte)(240)))));
            this.panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel11.Controls.Add(this.pictureBox12);
            this.panel11.Controls.Add(this.label_hikari);
            this.panel11.Controls.Add(this.label31);
            this.panel11.Location = new System.Drawing.Point(548, 185);
            this.panel11.Name = "panel11";
            this.panel11.Size = new System.Drawing.Size(470, 270);
            this.panel11.TabIndex = 295;
            // 
            // pictureBox12
            // 
            this.pictureBox12.BackColor = System.Drawing.Color.White;
            this.pictureBox12.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox12.Image")));
            this.pictureBox12.Location = new System.Drawing.Point(87, 18);
            this.pictureBox12.Name = "pictureBox12";
            this.pictureBox12.Size = new System.Drawing.Size(300, 150);
            this.pictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage;
            this.pictureBox12.TabIndex = 296;
            this.pictureBox12.TabStop = false;
            // 
            // label_hikari
            // 
            this.label_hikari.AutoSize = true;
            this.label_hikari.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_hikari.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_hikari.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_hikari.Location = new System.Drawing.Point(79, 174);
            this.label_hikari.Name = "label_hikari";
            this.label_hikari.Size = new System.Drawing.Size(88, 28);
            this.label_hikari.TabIndex = 295;
            this.label_hikari.Text = "回線設備";
            this.label_hikari.Click += new System.EventHandler(this.label_hikari_Click);
            // 
            // label31
            // 
            this.label31.AutoSize = true;
            this.label31.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label31.ForeColor = System.Drawing.Color.Black;
            this.label31.Location = new System.Drawing.Point(47, 209);
            this.label31.Name = "label31";
            this.label31.Size = new System.Drawing.Size(294, 34);
            this.label31.TabIndex = 294;
            this.label31.Text = "NTT「フレッツ光」回線とサンプルテックのサービスを\r\n組み合わせて提供していく光回線サービスです。";
            // 
            // panel13
            // 
            this.panel13.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(244)))), ((int)(((byte)(244)))), ((int)(((byte)(240)))));
            this.panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel13.Controls.Add(this.pictureBox13);
            this.panel13.Controls.Add(this.pictureBox14);
            this.panel13.Controls.Add(this.label_KokyakuLink);
            this.panel13.Controls.Add(this.label35);
            this.panel13.Location = new System.Drawing.Point(45, 185);
            this.panel13.Name = "panel13";
            this.panel13.Size = new System.Drawing.Size(470, 270);
            this.panel13.TabIndex = 293;
            // 
            // pictureBox13
            // 
            this.pictureBox13.BackColor = System.Drawing.Color.White;
            this.pictureBox13.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox13.Image")));
            this.pictureBox13.Location = new System.Drawing.Point(273, 130);
            this.pictureBox13.Name = "pictureBox13";
            this.pictureBox13.Size = new System.Drawing.Size(111, 35);
            this.pictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox13.TabIndex = 296;
            this.pictureBox13.TabStop = false;
            // 
            // pictureBox14
            // 
            this.pictureBox14.BackColor = System.Drawing.Color.White;
            this.pictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pictureBox14.Image = ((System.Drawing.Image)(resources.GetObject("pictureBox14.Image")));
            this.pictureBox14.Location = new System.Drawing.Point(84, 18);
            this.pictureBox14.Name = "pictureBox14";
            this.pictureBox14.Size = new System.Drawing.Size(302, 152);
            this.pictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox14.TabIndex = 293;
            this.pictureBox14.TabStop = false;
            // 
            // label_KokyakuLink
            // 
            this.label_KokyakuLink.AutoSize = true;
            this.label_KokyakuLink.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_KokyakuLink.Font = new System.Drawing.Font("メイリオ", 13.8F, ((System.Drawing.FontStyle)((System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Underline))), System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_KokyakuLink.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_KokyakuLink.Location = new System.Drawing.Point(119, 175);
            this.label_KokyakuLink.Name = "label_KokyakuLink";
            this.label_KokyakuLink.Size = new System.Drawing.Size(183, 28);
            this.label_KokyakuLink.TabIndex = 295;
            this.label_KokyakuLink.Text = "引き合い・売上管理";
            this.label_KokyakuLink.Click += new System.EventHandler(this.label_KokyakuLink_Click);
            // 
            // label35
            // 
            this.label35.AutoSize = true;
            this.label35.Font = new System.Drawing.Font("メイリオ", 7.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label35.ForeColor = System.Drawing.Color.Black;
            this.label35.Location = new System.Drawing.Point(47, 212);
            this.label35.Name = "label35";
            this.label35.Size = new System.Drawing.Size(294, 34);
            this.label35.TabIndex = 294;
            this.label35.Text = "引き合い管理からアフターに至るまで業務の情報を一元\r\n管理し、業務の効率化、会社の流れをスムーズにします。";
            // 
            // label36
            // 
            this.label36.AutoSize = true;
            this.label36.Font = new System.Drawing.Font("メイリオ", 19.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label36.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label36.Location = new System.Drawing.Point(306, 18);
            this.label36.Name = "label36";
            this.label36.Size = new System.Drawing.Size(369, 41);
            this.label36.TabIndex = 287;
            this.label36.Text = "経営・管理をご支援します！";
            // 
            // panel_Zenlalor
            // 
            this.panel_Zenlalor.BackColor = System.Drawing.SystemColors.Control;
            this.panel_Zenlalor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel_Zenlalor.Controls.Add(this.label_sysinfo02);
            this.panel_Zenlalor.Controls.Add(this.label_sysinfo01);
            this.panel_Zenlalor.Controls.Add(this.button_toiawase);
            this.panel_Zenlalor.Controls.Add(this.label33);
            this.panel_Zenlalor.Controls.Add(this.label34);
            this.panel_Zenlalor.Controls.Add(this.label29);
            this.panel_Zenlalor.Controls.Add(this.label32);
            this.panel_Zenlalor.Controls.Add(this.label25);
            this.panel_Zenlalor.Controls.Add(this.label28);
            this.panel_Zenlalor.Controls.Add(this.label19);
            this.panel_Zenlalor.Controls.Add(this.Label_Systemplan02);
            this.panel_Zenlalor.Controls.Add(this.Label_Systemplan04);
            this.panel_Zenlalor.Controls.Add(this.button_Systemplanrikcad);
            this.panel_Zenlalor.Controls.Add(this.label16);
            this.panel_Zenlalor.Controls.Add(this.Label_Systemplan01);
            this.panel_Zenlalor.Controls.Add(this.label23);
            this.panel_Zenlalor.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel_Zenlalor.Location = new System.Drawing.Point(0, 0);
            this.panel_Zenlalor.Name = "panel_Zenlalor";
            this.panel_Zenlalor.Size = new System.Drawing.Size(1056, 611);
            this.panel_Zenlalor.TabIndex = 297;
            // 
            // label_sysinfo02
            // 
            this.label_sysinfo02.AutoSize = true;
            this.label_sysinfo02.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_sysinfo02.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_sysinfo02.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_sysinfo02.Location = new System.Drawing.Point(808, 588);
            this.label_sysinfo02.Name = "label_sysinfo02";
            this.label_sysinfo02.Size = new System.Drawing.Size(94, 21);
            this.label_sysinfo02.TabIndex = 296;
            this.label_sysinfo02.Text = "詳細はこちら";
            this.label_sysinfo02.Click += new System.EventHandler(this.label_sysinfo02_Click);
            // 
            // label_sysinfo01
            // 
            this.label_sysinfo01.AutoSize = true;
            this.label_sysinfo01.Cursor = System.Windows.Forms.Cursors.Hand;
            this.label_sysinfo01.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_sysinfo01.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label_sysinfo01.Location = new System.Drawing.Point(808, 384);
            this.label_sysinfo01.Name = "label_sysinfo01";
            this.label_sysinfo01.Size = new System.Drawing.Size(94, 21);
            this.label_sysinfo01.TabIndex = 295;
            this.label_sysinfo01.Text = "詳細はこちら";
            this.label_sysinfo01.Visible = false;
            this.label_sysinfo01.Click += new System.EventHandler(this.label_sysinfo01_Click);
            // 
            // button_toiawase
            // 
            this.button_toiawase.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(150)))), ((int)(((byte)(2)))));
            this.button_toiawase.FlatAppearance.BorderSize = 0;
            this.button_toiawase.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_toiawase.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_toiawase.ForeColor = System.Drawing.Color.White;
            this.button_toiawase.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_toiawase.Location = new System.Drawing.Point(260, 579);
            this.button_toiawase.Name = "button_toiawase";
            this.button_toiawase.Size = new System.Drawing.Size(542, 40);
            this.button_toiawase.TabIndex = 294;
            this.button_toiawase.Text = "お問い合わせする";
            this.button_toiawase.UseVisualStyleBackColor = false;
            this.button_toiawase.Click += new System.EventHandler(this.button_toiawase_Click);
            // 
            // label33
            // 
            this.label33.AutoSize = true;
            this.label33.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label33.ForeColor = System.Drawing.SystemColors.ControlText;
            this.label33.Location = new System.Drawing.Point(64, 515);
            this.label33.Name = "label33";
            this.label33.Size = new System.Drawing.Size(617, 42);
            this.label33.TabIndex = 293;
            this.label33.Text = "プロテクトキーが故障した場合、年1回まで無償で修理または交換いたします。\r\n※故障したキーと交換になります。紛失・盗難については保証できませんのでご了承ください。 ";
            // 
            // label34
            // 
            this.label34.AutoSize = true;
            this.label34.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label34.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label34.Location = new System.Drawing.Point(64, 488);
            this.label34.Name = "label34";
            this.label34.Size = new System.Drawing.Size(197, 21);
            this.label34.TabIndex = 292;
            this.label34.Text = "4. プロテクトキーの修理保証";
            // 
            // label29
            // 
            this.label29.AutoSize = true;
            this.label29.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label29.ForeColor = System.Drawing.SystemColors.ControlText;
            this.label29.Location = new System.Drawing.Point(62, 448);
            this.label29.Name = "label29";
            this.label29.Size = new System.Drawing.Size(777, 21);
            this.label29.TabIndex = 291;
            this.label29.Text = "RIKCADのバージョンに機能拡張や機能改善があった場合、ブラッシュアップした機能をアップデートしていただけます。";
            // 
            // label32
            // 
            this.label32.AutoSize = true;
            this.label32.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label32.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label32.Location = new System.Drawing.Point(62, 422);
            this.label32.Name = "label32";
            this.label32.Size = new System.Drawing.Size(239, 21);
            this.label32.TabIndex = 290;
            this.label32.Text = "3. システムブラッシュアップの提供";
            // 
            // label25
            // 
            this.label25.AutoSize = true;
            this.label25.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label25.ForeColor = System.Drawing.SystemColors.ControlText;
            this.label25.Location = new System.Drawing.Point(62, 384);
            this.label25.Name = "label25";
            this.label25.Size = new System.Drawing.Size(609, 21);
            this.label25.TabIndex = 289;
            this.label25.Text = "RIKCADのバージョンに新機能の追加があった時に、新機能をアップデートしていただけます。";
            // 
            // label28
            // 
            this.label28.AutoSize = true;
            this.label28.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label28.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label28.Location = new System.Drawing.Point(62, 356);
            this.label28.Name = "label28";
            this.label28.Size = new System.Drawing.Size(169, 21);
            this.label28.TabIndex = 288;
            this.label28.Text = "2. システムアップの提供";
            // 
            // label19
            // 
            this.label19.AutoSize = true;
            this.label19.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label19.ForeColor = System.Drawing.SystemColors.ControlText;
            this.label19.Location = new System.Drawing.Point(62, 319);
            this.label19.Name = "label19";
            this.label19.Size = new System.Drawing.Size(645, 21);
            this.label19.TabIndex = 287;
            this.label19.Text = "システムプランをご利用のユーザー様はRIKCAD・ViewSTYLEのバージョンアップが受けられます。";
            // 
            // Label_Systemplan02
            // 
            this.Label_Systemplan02.AutoSize = true;
            this.Label_Systemplan02.Font = new System.Drawing.Font("メイリオ", 15F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Label_Systemplan02.ForeColor = System.Drawing.Color.Red;
            this.Label_Systemplan02.Location = new System.Drawing.Point(59, 110);
            this.Label_Systemplan02.Name = "Label_Systemplan02";
            this.Label_Systemplan02.Size = new System.Drawing.Size(728, 30);
            this.Label_Systemplan02.TabIndex = 286;
            this.Label_Systemplan02.Text = "設定を行ってください。(RIKCADの最新バージョンをダウンロードできます。)";
            // 
            // Label_Systemplan04
            // 
            this.Label_Systemplan04.AutoSize = true;
            this.Label_Systemplan04.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Label_Systemplan04.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.Label_Systemplan04.Location = new System.Drawing.Point(35, 247);
            this.Label_Systemplan04.Name = "Label_Systemplan04";
            this.Label_Systemplan04.Size = new System.Drawing.Size(202, 28);
            this.Label_Systemplan04.TabIndex = 285;
            this.Label_Systemplan04.Text = "システムプランとは？";
            // 
            // button_Systemplanrikcad
            // 
            this.button_Systemplanrikcad.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.button_Systemplanrikcad.FlatAppearance.BorderSize = 0;
            this.button_Systemplanrikcad.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_Systemplanrikcad.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_Systemplanrikcad.ForeColor = System.Drawing.Color.White;
            this.button_Systemplanrikcad.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_Systemplanrikcad.Location = new System.Drawing.Point(260, 160);
            this.button_Systemplanrikcad.Name = "button_Systemplanrikcad";
            this.button_Systemplanrikcad.Size = new System.Drawing.Size(542, 53);
            this.button_Systemplanrikcad.TabIndex = 284;
            this.button_Systemplanrikcad.Text = "システムプランの設定(RIKCAD最新Verのチェック)";
            this.button_Systemplanrikcad.UseVisualStyleBackColor = false;
            this.button_Systemplanrikcad.Click += new System.EventHandler(this.button_Systemplanrikcad_Click);
            // 
            // label16
            // 
            this.label16.AutoSize = true;
            this.label16.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label16.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label16.Location = new System.Drawing.Point(62, 292);
            this.label16.Name = "label16";
            this.label16.Size = new System.Drawing.Size(183, 21);
            this.label16.TabIndex = 282;
            this.label16.Text = "1. バージョンアップの提供";
            // 
            // Label_Systemplan01
            // 
            this.Label_Systemplan01.AutoSize = true;
            this.Label_Systemplan01.Font = new System.Drawing.Font("メイリオ", 15F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.Label_Systemplan01.ForeColor = System.Drawing.Color.Red;
            this.Label_Systemplan01.Location = new System.Drawing.Point(59, 68);
            this.Label_Systemplan01.Name = "Label_Systemplan01";
            this.Label_Systemplan01.Size = new System.Drawing.Size(411, 30);
            this.Label_Systemplan01.TabIndex = 281;
            this.Label_Systemplan01.Text = "未設定または未加入です。(ご契約設定済み)";
            // 
            // label23
            // 
            this.label23.AutoSize = true;
            this.label23.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label23.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label23.Location = new System.Drawing.Point(28, 23);
            this.label23.Name = "label23";
            this.label23.Size = new System.Drawing.Size(240, 28);
            this.label23.TabIndex = 280;
            this.label23.Text = "システムプランご契約情報";
            // 
            // panel_PurchaseHistory
            // 
            this.panel_PurchaseHistory.BackColor = System.Drawing.SystemColors.Control;
            this.panel_PurchaseHistory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel_PurchaseHistory.Controls.Add(this.tabControlHistory);
            this.panel_PurchaseHistory.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panel_PurchaseHistory.Location = new System.Drawing.Point(0, 0);
            this.panel_PurchaseHistory.Name = "panel_PurchaseHistory";
            this.panel_PurchaseHistory.Size = new System.Drawing.Size(1056, 611);
            this.panel_PurchaseHistory.TabIndex = 303;
            // 
            // tabControlHistory
            // 
            this.tabControlHistory.Controls.Add(this.tabPage1);
            this.tabControlHistory.Controls.Add(this.tabPage3);
            this.tabControlHistory.Controls.Add(this.tabPage2);
            this.tabControlHistory.Font = new System.Drawing.Font("メイリオ", 13.8F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.tabControlHistory.ItemSize = new System.Drawing.Size(300, 40);
            this.tabControlHistory.Location = new System.Drawing.Point(7, 10);
            this.tabControlHistory.Name = "tabControlHistory";
            this.tabControlHistory.SelectedIndex = 0;
            this.tabControlHistory.Size = new System.Drawing.Size(1051, 613);
            this.tabControlHistory.SizeMode = System.Windows.Forms.TabSizeMode.Fixed;
            this.tabControlHistory.TabIndex = 292;
            // 
            // tabPage1
            // 
            this.tabPage1.Controls.Add(this.linkLabel_PresenInstallManualLink);
            this.tabPage1.Controls.Add(this.label261);
            this.tabPage1.Controls.Add(this.label_PresenDlnote);
            this.tabPage1.Controls.Add(this.button_PresenInstDL);
            this.tabPage1.Controls.Add(this.listViewPRESEN);
            this.tabPage1.Controls.Add(this.label46);
            this.tabPage1.Controls.Add(this.listViewVIEWSTYLE);
            this.tabPage1.Controls.Add(this.label44);
            this.tabPage1.Controls.Add(this.label42);
            this.tabPage1.Controls.Add(this.label43);
            this.tabPage1.Controls.Add(this.listViewBELRETO);
            this.tabPage1.Controls.Add(this.listViewOtherProdcts);
            this.tabPage1.Location = new System.Drawing.Point(4, 44);
            this.tabPage1.Name = "tabPage1";
            this.tabPage1.Padding = new System.Windows.Forms.Padding(3);
            this.tabPage1.Size = new System.Drawing.Size(1043, 565);
            this.tabPage1.TabIndex = 0;
            this.tabPage1.Text = "BELRETO 購入履歴";
            this.tabPage1.UseVisualStyleBackColor = true;
            // 
            // linkLabel_PresenInstallManualLink
            // 
            this.linkLabel_PresenInstallManualLink.AutoSize = true;
            this.linkLabel_PresenInstallManualLink.Font = new System.Drawing.Font("メイリオ", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.linkLabel_PresenInstallManualLink.LinkColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.linkLabel_PresenInstallManualLink.Location = new System.Drawing.Point(858, 348);
            this.linkLabel_PresenInstallManualLink.Name = "linkLabel_PresenInstallManualLink";
            this.linkLabel_PresenInstallManualLink.Size = new System.Drawing.Size(165, 20);
            this.linkLabel_PresenInstallManualLink.TabIndex = 336;
            this.linkLabel_PresenInstallManualLink.TabStop = true;
            this.linkLabel_PresenInstallManualLink.Text = "インストール方法はこちら";
            this.linkLabel_PresenInstallManualLink.LinkClicked += new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.linkLabel_PresenInstallManualLink_LinkClicked);
            // 
            // label261
            // 
            this.label261.AutoSize = true;
            this.label261.Font = new System.Drawing.Font("メイリオ", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label261.ForeColor = System.Drawing.Color.Black;
            this.label261.Location = new System.Drawing.Point(679, 280);
            this.label261.Name = "label261";
            this.label261.Size = new System.Drawing.Size(202, 20);
            this.label261.TabIndex = 335;
            this.label261.Text = "OS:Windows8以上が対象です。";
            // 
            // label_PresenDlnote
            // 
            this.label_PresenDlnote.AutoSize = true;
            this.label_PresenDlnote.Font = new System.Drawing.Font("メイリオ", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label_PresenDlnote.ForeColor = System.Drawing.Color.Black;
            this.label_PresenDlnote.Location = new System.Drawing.Point(680, 304);
            this.label_PresenDlnote.Name = "label_PresenDlnote";
            this.label_PresenDlnote.Size = new System.Drawing.Size(354, 40);
            this.label_PresenDlnote.TabIndex = 334;
            this.label_PresenDlnote.Text = "ダウンロードしたZIPファイルを解凍します。\r\n「RP21」フォルダの「Setup.exe」を実行してください。";
            // 
            // button_PresenInstDL
            // 
            this.button_PresenInstDL.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(150)))), ((int)(((byte)(2)))));
            this.button_PresenInstDL.FlatAppearance.BorderSize = 0;
            this.button_PresenInstDL.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
            this.button_PresenInstDL.Font = new System.Drawing.Font("メイリオ", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.button_PresenInstDL.ForeColor = System.Drawing.Color.White;
            this.button_PresenInstDL.ImageAlign = System.Drawing.ContentAlignment.BottomRight;
            this.button_PresenInstDL.Location = new System.Drawing.Point(682, 243);
            this.button_PresenInstDL.Name = "button_PresenInstDL";
            this.button_PresenInstDL.Size = new System.Drawing.Size(350, 34);
            this.button_PresenInstDL.TabIndex = 299;
            this.button_PresenInstDL.Text = "インストーラーダウンロード";
            this.button_PresenInstDL.UseVisualStyleBackColor = false;
            this.button_PresenInstDL.Click += new System.EventHandler(this.button_PresenInstDL_Click);
            // 
            // listViewPRESEN
            // 
            this.listViewPRESEN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.listViewPRESEN.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader8,
            this.columnHeader11,
            this.columnHeader14});
            this.listViewPRESEN.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.listViewPRESEN.FullRowSelect = true;
            listViewItem1.UseItemStyleForSubItems = false;
            this.listViewPRESEN.Items.AddRange(new System.Windows.Forms.ListViewItem[] {
            listViewItem1});
            this.listViewPRESEN.Location = new System.Drawing.Point(13, 242);
            this.listViewPRESEN.MultiSelect = false;
            this.listViewPRESEN.Name = "listViewPRESEN";
            this.listViewPRESEN.Size = new System.Drawing.Size(645, 121);
            this.listViewPRESEN.TabIndex = 298;
            this.listViewPRESEN.UseCompatibleStateImageBehavior = false;
            this.listViewPRESEN.View = System.Windows.Forms.View.Details;
            this.listViewPRESEN.Click += new System.EventHandler(this.listViewPRESEN_Click);
            // 
            // columnHeader8
            // 
            this.columnHeader8.Text = "";
            this.columnHeader8.Width = 1;
            // 
            // columnHeader11
            // 
            this.columnHeader11.Text = "購入月";
            this.columnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader11.Width = 367;
            // 
            // columnHeader14
            // 
            this.columnHeader14.Text = "確認";
            this.columnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader14.Width = 228;
            // 
            // label46
            // 
            this.label46.AutoSize = true;
            this.label46.Font = new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label46.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label46.Location = new System.Drawing.Point(12, 376);
            this.label46.Name = "label46";
            this.label46.Size = new System.Drawing.Size(74, 24);
            this.label46.TabIndex = 296;
            this.label46.Text = "添景工房";
            // 
            // listViewVIEWSTYLE
            // 
            this.listViewVIEWSTYLE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.listViewVIEWSTYLE.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader13,
            this.columnHeader17,
            this.columnHeader18});
            this.listViewVIEWSTYLE.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.listViewVIEWSTYLE.FullRowSelect = true;
            listViewItem2.UseItemStyleForSubItems = false;
            this.listViewVIEWSTYLE.Items.AddRange(new System.Windows.Forms.ListViewItem[] {
            listViewItem2});
            this.listViewVIEWSTYLE.Location = new System.Drawing.Point(540, 445);
            this.listViewVIEWSTYLE.MultiSelect = false;
            this.listViewVIEWSTYLE.Name = "listViewVIEWSTYLE";
            this.listViewVIEWSTYLE.Size = new System.Drawing.Size(497, 100);
            this.listViewVIEWSTYLE.TabIndex = 295;
            this.listViewVIEWSTYLE.UseCompatibleStateImageBehavior = false;
            this.listViewVIEWSTYLE.View = System.Windows.Forms.View.Details;
            this.listViewVIEWSTYLE.Visible = false;
            this.listViewVIEWSTYLE.Click += new System.EventHandler(this.listViewVIEWSTYLE_Click);
            // 
            // columnHeader13
            // 
            this.columnHeader13.Text = "";
            this.columnHeader13.Width = 1;
            // 
            // columnHeader17
            // 
            this.columnHeader17.Text = "購入月";
            this.columnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader17.Width = 254;
            // 
            // columnHeader18
            // 
            this.columnHeader18.Text = "確認";
            this.columnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader18.Width = 228;
            // 
            // label44
            // 
            this.label44.AutoSize = true;
            this.label44.Font = new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label44.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label44.Location = new System.Drawing.Point(532, 413);
            this.label44.Name = "label44";
            this.label44.Size = new System.Drawing.Size(104, 24);
            this.label44.TabIndex = 294;
            this.label44.Text = "ViewSTYLE";
            this.label44.Visible = false;
            // 
            // label42
            // 
            this.label42.AutoSize = true;
            this.label42.Font = new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label42.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label42.Location = new System.Drawing.Point(12, 209);
            this.label42.Name = "label42";
            this.label42.Size = new System.Drawing.Size(106, 24);
            this.label42.TabIndex = 292;
            this.label42.Text = "RIKプレゼン";
            // 
            // label43
            // 
            this.label43.AutoSize = true;
            this.label43.Font = new System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label43.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(33)))), ((int)(((byte)(117)))), ((int)(((byte)(155)))));
            this.label43.Location = new System.Drawing.Point(9, 4);
            this.label43.Name = "label43";
            this.label43.Size = new System.Drawing.Size(78, 24);
            this.label43.TabIndex = 291;
            this.label43.Text = "BELRETO";
            // 
            // listViewBELRETO
            // 
            this.listViewBELRETO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.listViewBELRETO.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader15,
            this.columnHeader9,
            this.columnHeader10,
            this.columnHeader12});
            this.listViewBELRETO.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.listViewBELRETO.FullRowSelect = true;
            listViewItem3.UseItemStyleForSubItems = false;
            listViewItem5.UseItemStyleForSubItems = false;
            listViewItem6.UseItemStyleForSubItems = false;
            listViewItem7.UseItemStyleForSubItems = false;
            this.listViewBELRETO.Items.AddRange(new System.Windows.Forms.ListViewItem[] {
            listViewItem3,
            listViewItem5,
            listViewItem6,
            listViewItem7});
            this.listViewBELRETO.Location = new System.Drawing.Point(13, 34);
            this.listViewBELRETO.MultiSelect = false;
            this.listViewBELRETO.Name = "listViewBELRETO";
            this.listViewBELRETO.Size = new System.Drawing.Size(1021, 155);
            this.listViewBELRETO.TabIndex = 290;
            this.listViewBELRETO.UseCompatibleStateImageBehavior = false;
            this.listViewBELRETO.View = System.Windows.Forms.View.Details;
            this.listViewBELRETO.Click += new System.EventHandler(this.listViewBELRETO_Click);
            // 
            // columnHeader15
            // 
            this.columnHeader15.Text = "";
            this.columnHeader15.Width = 1;
            // 
            // columnHeader9
            // 
            this.columnHeader9.Text = "購入月/バージョンアップ月";
            this.columnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader9.Width = 364;
            // 
            // columnHeader10
            // 
            this.columnHeader10.Text = "バージョン(最新は10)";
            this.columnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader10.Width = 217;
            // 
            // columnHeader12
            // 
            this.columnHeader12.Text = "確認";
            this.columnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader12.Width = 427;
            // 
            // listViewOtherProdcts
            // 
            this.listViewOtherProdcts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.listViewOtherProdcts.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.columnHeader23,
            this.columnHeader24,
            this.columnHeader25,
            this.columnHeader26});
            this.listViewOtherProdcts.Font = new System.Drawing.Font("メイリオ", 10.2F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.listViewOtherProdcts.FullRowSelect = true;
            listViewItem9.UseItemStyleForSubItems = false;
            listViewItem12.UseItemStyleForSubItems = false;
            listViewItem13.UseItemStyleForSubItems = false;
            listViewItem14.UseItemStyleForSubItems = false;
            this.listViewOtherProdcts.Items.AddRange(new System.Windows.Forms.ListViewItem[] {
            listViewItem8,
            listViewItem9,
            listViewItem10,
            listViewItem11,
            listViewItem12,
            listViewItem13,
            listViewItem14});
            this.listViewOtherProdcts.Location = new System.Drawing.Point(11, 409);
            this.listViewOtherProdcts.MultiSelect = false;
            this.listViewOtherProdcts.Name = "listViewOtherProdcts";
            this.listViewOtherProdcts.Size = new System.Drawing.Size(1021, 107);
            this.listViewOtherProdcts.TabIndex = 297;
            this.listViewOtherProdcts.UseCompatibleStateImageBehavior = false;
            this.listViewOtherProdcts.View = System.Windows.Forms.View.Details;
            this.listViewOtherProdcts.Click += new System.EventHandler(this.listViewOtherProdcts_Click);
            // 
            // columnHeader23
            // 
            this.columnHeader23.Text = "";
            this.columnHeader23.Width = 1;
            // 
            // columnHeader24
            // 
            this.columnHeader24.Text = "製品名";
            this.columnHeader24.Width = 393;
            // 
            // columnHeader25
            // 
            this.columnHeader25.Text = "購入月";
            this.columnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader25.Width = 345;
            // 
            // columnHeader26
            // 
            this.columnHeader26.Text = "確認";
            this.columnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center;
            this.columnHeader26.Width = 223;
            // 
            // tabPage3
            // 
            this.tabPage3.Controls.Add(this.panel33);
            this.tabPage3.Controls.Add(this.label240);
            this.tabPage3.Location = new System.Drawing.Point(4, 44);
            this.tabPage3.Name = "tabPage3";
            this.tabPage3.Size = new System.Drawing.Size(1043, 565);
            this.tabPage3.TabIndex = 2;
            this.tabPage3.Text = "彩～いろどり～ 購入履歴";
            this.tabPage3.UseVisualStyleBackColor = true;
            // 
            // panel33
            // 
            this.panel33.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.panel33.AutoScroll = true;
            this.panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.panel33.Controls.Add(this.label208);
            this.panel33.Controls.Add(this.textBox_irdCR07);
            this.panel33.Controls.Add(this.textBox_irdCR06);
            this.panel33.Controls.Add(this.textBox_irdCR05);
            this.panel33.Controls.Add(this.textBox_irdCR04);
            this.panel33.Controls.Add(this.textBox_irdCR03);
            this.panel33.Controls.Add(this.textBox_irdCR02);
            this.panel33.Controls.Add(this.textBox_irdCR01);
            this.panel33.Controls.Add(this.label224);
            this.panel33.Controls.Add(this.label225);
            this.panel33.Controls.Add(this.label226);
            this.panel33.Controls.Add(this.label227);
            this.panel33.Controls.Add(this.button_irdDL07);
            this.panel33.Controls.Add(this.label_knyu07);
            this.panel33.Controls.Add(this.label_irdName07);
            this.panel33.Controls.Add(this.button_irdDL06);
            this.panel33.Controls.Add(this.label_knyu06);
            this.panel33.Controls.Add(this.label_irdName06);
            this.panel33.Controls.Add(this.button_irdDL05);
            this.panel33.Controls.Add(this.label_knyu05);
            this.panel33.Controls.Add(this.label_irdName05);
            this.panel33.Controls.Add(this.button_irdDL04);
            this.panel33.Controls.Add(this.label_knyu04);
            this.panel33.Controls.Add(this.label_irdName04);
            this.panel33.Controls.Add(this.button_irdDL03);
            this.panel33.Controls.Add(this.label_knyu03);
            this.panel33.Controls.Add(this.label_irdName03);
            this.panel33.Controls.Add(this.button_irdDL02);
            this.panel33.Controls.Add(this.button_irdDL01);
            this.panel33.Controls.Add(this.label_knyu02);
            this.panel33.Controls.Add(this.label_knyu01);
            this.panel33.Controls.Add(this.label_irdName02);
            this.panel33.Controls.Add(this.label_irdName01);
            this.panel33.Location = new System.Drawing.Point(NewIconDays, 51);
            this.panel33.Name = "panel33";
            this.panel33.Size = new System.Drawing.Size(1021, 446);
            this.panel33.TabIndex = 307;
            // 
            // label208
            // 
            this.label208.AutoSize = true;
            this.label208.Font = new System.Drawing.Font("メイリオ", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.label208.ForeColor = System.Drawing.Color.Black;
            this.label208.Location = new System.Drawing.Point(8, 342);
            this.label208.Name = "label208";
            this.label208.Size = new System.Drawing.Size(568, 80);
            this.label208.TabIndex = 333;
            this.label208.Text = "・インストールにはシリアルナンバーが必要です。\r\n・発行されているシリアルナンバーをご入力してください。\r\n・購入製品以外はインストール出来ません。\r\n・一つのシリアルナンバーで複数のパソコンへのイン" +
    "ストールは利用規約で禁止されています。";
            // 
            // textBox_irdCR07
            // 
            this.textBox_irdCR07.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.textBox_irdCR07.Location = new System.Drawing.Point(776, 283);
            this.textBox_irdCR07.Name = "textBox_irdCR07";
            this.textBox_irdCR07.ReadOnly = true;
            this.textBox_irdCR07.Size = new System.Drawing.Size(200, 25);
            this.textBox_irdCR07.TabIndex = 332;
            // 
            // textBox_irdCR06
            // 
            this.textBox_irdCR06.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.textBox_irdCR06.Location = new System.Drawing.Point(776, 244);
            this.textBox_irdCR06.Name = "textBox_irdCR06";
            this.textBox_irdCR06.ReadOnly = true;
            this.textBox_irdCR06.Size = new System.Drawing.Size(200, 25);
            this.textBox_irdCR06.TabIndex = 331;
            // 
            // textBox_irdCR05
            // 
            this.textBox_irdCR05.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.textBox_irdCR05.Location = new System.Drawing.Point(776, 205);
            this.textBox_irdCR05.Name = "textBox_irdCR05";
            this.textBox_irdCR05.ReadOnly = true;
            this.textBox_irdCR05.Size = new System.Drawing.Size(200, 25);
            this.textBox_irdCR05.TabIndex = 330;
            // 
            // textBox_irdCR04
            // 
            this.textBox_irdCR04.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.textBox_irdCR04.Location = new System.Drawing.Point(776, 166);
            this.textBox_irdCR04.Name = "textBox_irdCR04";
            this.textBox_irdCR04.ReadOnly = true;
            this.textBox_irdCR04.Size = new System.Drawing.Size(200, 25);
            this.textBox_irdCR04.TabIndex = 329;
            // 
            // textBox_irdCR03
            // 
            this.textBox_irdCR03.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.textBox_irdCR03.Location = new System.Drawing.Point(776, 127);
            this.textBox_irdCR03.Name = "textBox_irdCR03";
            this.textBox_irdCR03.ReadOnly = true;
            this.textBox_irdCR03.Size = new System.Drawing.Size(200, 25);
            this.textBox_irdCR03.TabIndex = 328;
            // 
            // textBox_irdCR02
            // 
            this.textBox_irdCR02.Font = new System.Drawing.Font("メイリオ", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(128)));
            this.textBox_irdCR02.Location = new System.Drawing.Point(776, 88);
            this.textBox_irdCR02.Name = "textBox_irdCR02";
            this.textBox_irdCR02.ReadOnly = true;
            this.textBox_irdCR02.Size = new System.Drawing.Size(200, 25);
        }
    }
}

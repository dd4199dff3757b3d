/*
 * Shows the sample works as thumbnails, twenty a page. Load reads the list of works from
 * Config.SAMPLEWORK_LISTURL, one work's base URL a line, into the static workid list, which
 * FormWorkDetail indexes when it steps through the works. Each thumbnail shows the work's
 * image/work01_n.jpg; clicking one opens FormWorkDetail at that work, and the page it reports
 * on closing is shown afterwards.
 */
using System;
using System.Collections;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace PelbeZo
{
	public partial class FormWorkThumbnail : System.Windows.Forms.Form
	{
		// 1ページの表示件数 (FormWorkDetail.CloseForm も20件で割る)
		private const int PageWorks = 20;

		/// <summary>
		/// Base URL of every work, ending with a slash; FormWorkDetail reads it by index.
		/// </summary>
		public static ArrayList workid = new ArrayList();

		private int _pageno = 1;

		public FormWorkThumbnail()
		{
			InitializeComponent();
		}

		private void FormWorkThumbnail_Load(object sender, EventArgs e)
		{
			workid.Clear();
			HTTP_Access Http_cls = new HTTP_Access(Config.connecttype, Config.preq, false);
			Http_cls.uri = Config.SAMPLEWORK_LISTURL;
			Http_cls.Paddress = Config.padress;
			Http_cls.Pport = Config.pport;
			Http_cls.Pusername = Config.pusername;
			Http_cls.Ppassword = Config.ppassword;
			try
			{
				using (StreamReader sr = new StreamReader(Http_cls.GetResponseStream()))
				{
					string line;
					while ((line = sr.ReadLine()) != null)
					{
						if (line.Trim() != "")
						{
							workid.Add(line.Trim());
						}
					}
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show(ex.Message, "施工例の取得エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
			Show_page(1);
		}

		/// <summary>
		/// Shows page pageno (from 1) with a new picture box for each of its works; disposing the
		/// previous page's boxes also stops their loads.
		/// </summary>
		private void Show_page(int pageno)
		{
			int pages = Math.Max(1, (workid.Count + PageWorks - 1) / PageWorks);
			_pageno = pageno;
			while (flowLayoutPanel_works.Controls.Count > 0)
			{
				flowLayoutPanel_works.Controls[0].Dispose();
			}
			for (int index = (pageno - 1) * PageWorks; index < Math.Min(workid.Count, pageno * PageWorks); index++)
			{
				PictureBox pb = new PictureBox();
				pb.Name = "pictureBox_work" + (index % PageWorks + 1).ToString("00");
				pb.Size = new Size(180, 120);
				pb.BackColor = Color.Black;
				pb.Cursor = Cursors.Hand;
				pb.SizeMode = PictureBoxSizeMode.Zoom;
				pb.ErrorImage = null;
				pb.InitialImage = null;
				pb.Tag = index;
				pb.Click += new EventHandler(pictureBox_work_Click);
				flowLayoutPanel_works.Controls.Add(pb);
				pb.LoadAsync(workid[index].ToString() + "image/work01_n.jpg");
			}
			label_page.Text = pageno + " / " + pages;
			button_back.Enabled = pageno > 1;
			button_next.Enabled = pageno < pages;
		}

		private void pictureBox_work_Click(object sender, EventArgs e)
		{
			int index = (int)((PictureBox)sender).Tag;
			FormWorkDetail fd = new FormWorkDetail();
			fd.workid = workid[index].ToString();
			fd.pictureindex = index;
			fd.allworksu = workid.Count;
			fd.sample_flg = true;
			fd.ShowDialog(this);
			// 詳細で移動した先のページを表示
			Show_page(fd.pageno);
			fd.Dispose();
		}

		private void button_back_Click(object sender, EventArgs e)
		{
			Show_page(_pageno - 1);
		}

		private void button_next_Click(object sender, EventArgs e)
		{
			Show_page(_pageno + 1);
		}

		private void button_close_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}

/*
 * Lists every news item that FormMain kept for the chosen category, one row each with the date and
 * the title, in the order given. The caller sets items before showing the form, because Load fills
 * the list once. Clicking a row opens that item's first link the way FormMain opens its tracked
 * links, recorded under the news panel's name.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.ServiceModel.Syndication;
using System.Windows.Forms;

namespace PelbeZo
{
	public partial class FormNewsMore : System.Windows.Forms.Form
	{
		private IEnumerable<SyndicationItem> _items;

		public FormNewsMore()
		{
			InitializeComponent();
		}

		//表示するrss
		public IEnumerable<SyndicationItem> items
		{
			get { return _items; }
			set { _items = value; }
		}

		private void FormNewsMore_Load(object sender, EventArgs e)
		{
			listView_News.BeginUpdate();
			foreach (SyndicationItem feeditem in _items)
			{
				// The date is written like the date labels of FormMain's news panel, e.g. 2015年7月22日.
				ListViewItem item = new ListViewItem(feeditem.PublishDate.ToString("yyyy年M月d日"));
				item.SubItems.Add(feeditem.Title == null ? "" : feeditem.Title.Text);
				item.Tag = feeditem.Links.Select(l => l.Uri.ToString()).FirstOrDefault();
				listView_News.Items.Add(item);
			}
			listView_News.EndUpdate();
		}

		private void listView_News_Click(object sender, EventArgs e)
		{
			if (listView_News.SelectedItems.Count > 0 && listView_News.SelectedItems[0].Tag != null)
			{
				AnalyticsURL_Create ac = new AnalyticsURL_Create();
				ac.URL_ProcessStart(listView_News.SelectedItems[0].Tag.ToString(), "panel_News");
			}
		}

		private void button_close_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}

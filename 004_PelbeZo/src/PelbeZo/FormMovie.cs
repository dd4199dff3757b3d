/*
 * Shows a web page in a docked WebBrowser; the caller sets movieurl before showing the form,
 * because loading navigates there.
 */
using System;
using System.Windows.Forms;

namespace PelbeZo
{
	public partial class FormMovie : System.Windows.Forms.Form
	{
		private string _movieurl;
		private string _title;

		public FormMovie()
		{
			InitializeComponent();
		}

		//プロパティ
		public string movieurl
		{
			get { return _movieurl; }
			set { _movieurl = value; }
		}

		public string title
		{
			get { return _title; }
			set { _title = value; }
		}

		private void FormMovie_Load(object sender, EventArgs e)
		{
			this.webBrowserMovie.ScriptErrorsSuppressed = true;
			// new Uri throws during load if movieurl is null or not an absolute URI.
			webBrowserMovie.Url = new Uri(_movieurl);
		}

	}
}

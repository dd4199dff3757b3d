/*
 * Shows a web page in a docked WebBrowser; the caller sets url before showing the form, because
 * loading navigates there. FormMain opens it modally for the inquiry form and the request list.
 */
using System;
using System.Windows.Forms;

namespace PelbeZo
{
	public partial class FormBrowser : System.Windows.Forms.Form
	{
		private string _url;

		public FormBrowser()
		{
			InitializeComponent();
		}

		//プロパティ
		public string url
		{
			get { return _url; }
			set { _url = value; }
		}

		private void FormBrowser_Load(object sender, EventArgs e)
		{
			this.webBrowser.ScriptErrorsSuppressed = true;
			Navigate(_url);
		}

		/// <summary>
		/// The one place the page is asked for. Under Mono the WebBrowser has no engine, so a test
		/// sees the address here.
		/// </summary>
		protected virtual void Navigate(string address)
		{
			webBrowser.Navigate(address);
		}
	}
}

/*
 * Tells what the premium seminar is and where its fees and dates are given. FormMain opens it
 * modally from the learning page's seminar button; it only shows fixed text and closes.
 */
using System;
using System.Windows.Forms;

namespace PelbeZo
{
	public partial class FormWhatPresemi : System.Windows.Forms.Form
	{
		public FormWhatPresemi()
		{
			InitializeComponent();
		}

		private void button_close_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}

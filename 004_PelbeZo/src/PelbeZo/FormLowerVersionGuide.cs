/*
 * Tells users of an older version which practice data they can open. FormMain opens it modally
 * from the "下位バージョン互換" notes beside the movie seminars; it only shows fixed text and closes.
 */
using System;
using System.Windows.Forms;

namespace PelbeZo
{
	public partial class FormLowerVersionGuide : System.Windows.Forms.Form
	{
		public FormLowerVersionGuide()
		{
			InitializeComponent();
		}

		private void button_close_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}

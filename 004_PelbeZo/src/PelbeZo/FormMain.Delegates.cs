/*
 * Declares the main form's private delegate types: a no-argument call, int-indexed string and bool
 * lookups, and an int count.
 */
using System.Windows.Forms;

namespace PelbeZo
{
	public partial class FormMain : System.Windows.Forms.Form
	{

		#region SyndicationFeedフィード処理

		private delegate void CallDelegate();
		private delegate string L_ItemValue(int a);
		private delegate string L_ItemSubValue(int a, int b);
		private delegate bool L_Itemschk(int value);
		private delegate int L_ItemsCount();

		#endregion

	}

}

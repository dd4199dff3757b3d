/*
 * The browser form for the renewal form page, which FormDeadlineMsg opens with url set in an
 * object initializer. It navigates exactly as FormBrowser does and differs only in its title.
 */
namespace PelbeZo
{
	public partial class FormBrowser02 : FormBrowser
	{
		public FormBrowser02()
		{
			InitializeComponent();
		}
	}
}

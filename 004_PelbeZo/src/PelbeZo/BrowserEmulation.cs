/*
 * Writes a per-user FEATURE_BROWSER_EMULATION value for the given executable name so the embedded
 * WebBrowser control renders in IE11 mode. Failures are silently ignored.
 */
using System.Windows.Forms;
using Microsoft.Win32;

namespace PelbeZo {
	class BrowserEmulation {

		// IEレンダリングレジストリ書き込み
		public void EmulationRegSet( string exename, int IEver ) {
			string reg = @"SOFTWARE\Microsoft\Internet Explorer\MAIN\FeatureControl\FEATURE_BROWSER_EMULATION";
			int iever = 11000;

			try {
				using( RegistryKey orgRegKey = Registry.CurrentUser.CreateSubKey( reg ) ) {
					orgRegKey.SetValue( exename, iever );
				}
			} catch {
			}
		}
	}
}

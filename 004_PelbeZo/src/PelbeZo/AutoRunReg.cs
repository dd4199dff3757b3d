/*
 * Adds or removes a per-user Run registry value so the executable starts at Windows logon with the
 * "-autorun" argument. Both methods wrap any failure in a new exception whose message carries an
 * operation-specific prefix.
 */
using System;
using Microsoft.Win32;
using System.Windows.Forms;


namespace PelbeZo {
	class AutoRunReg {

		public void Create() {

			try {
				using (RegistryKey orgRegKey = Registry.CurrentUser.CreateSubKey(Config.AUTORUNREGKEY)) {
					// CreateSubKey opens the key if it already exists, and SetValue replaces any
					// earlier value, so repeated calls leave one entry.
					orgRegKey.SetValue(Config.RIKSYS_AUTORUN, Application.ExecutablePath + " -autorun");
				}
			} catch (Exception e) {
				throw new Exception("RUN_RegCreateエラー:" + e.Message);
			}
		}

		public void Delete() {

			try {
				using (RegistryKey orgRegKey = Registry.CurrentUser.OpenSubKey(Config.AUTORUNREGKEY, true)) {
					// Passing false makes deleting a value that is already absent a no-op rather
					// than an error.
					orgRegKey.DeleteValue(Config.RIKSYS_AUTORUN, false);
				}
			} catch (Exception e) {
				throw new Exception("RUN_RegDeleteエラー:" + e.Message);
			}
		}
	}
}

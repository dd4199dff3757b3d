/*
 * Reads the default value of a registry key in a hive chosen by number and trims it to an
 * executable path or that executable's folder. regkey must be set before GetValue is called.
 * GetValue returns an empty string when the key is missing, or when the value is null, has four
 * characters or fewer or names no .exe. Errors are rethrown as new exceptions that keep only the
 * message.
 */
using System;
using System.IO;
using System.Windows.Forms;
using Microsoft.Win32;



namespace PelbeZo {
	class RegGetValue {
		private string _regkey;

		public RegGetValue( ) {
			_regkey = "";
		}

		public RegGetValue( string regkey ) {
			_regkey = regkey;
		}

		public string regkey {
			get { return _regkey; }
			set { _regkey = value; }
		}

		// 指定したフルパスRegからデータ取得
		public string GetValue( int root, bool exename_flg ) {
			string val = "";
			string regval = null;
			RegistryKey reg = null;
			try {
				// root 1 selects HKEY_CLASSES_ROOT, 2 selects HKEY_CURRENT_USER and 3 selects
				// HKEY_LOCAL_MACHINE; any other value throws.
				switch( root ) {
					case 1:
						reg = Registry.ClassesRoot.OpenSubKey( _regkey, false );
						break;
					case 2:
						reg = Registry.CurrentUser.OpenSubKey( _regkey, false );
						break;
					case 3:
						reg = Registry.LocalMachine.OpenSubKey( _regkey, false );
						break;
					default:
						throw new Exception( "指定されたrootは存在しましせん。" );
				}
				if( reg == null ) {
					return val;
				}
				// GetValue with an empty name reads the key's default value, and the cast throws
				// if that value is not a string.
				regval = (string) reg.GetValue( "" );
				reg.Close();
			} catch( Exception e ) {
				throw new Exception( e.Message );
			}
			int exeAt = regval?.IndexOf( ".exe", StringComparison.OrdinalIgnoreCase ) ?? -1;
			if( exeAt >= 0 && regval.Length > 4 ) {
				string exepath = null;
				// Cuts the text just after the first ".exe", matched case-insensitively. For
				// example, "\"C:\\P\\app.exe\" \"%1\"" becomes "\"C:\\P\\app.exe", and removing
				// quotes gives "C:\\P\\app.exe".
				exepath = regval.Substring( 0, exeAt + 4 );
				exepath = exepath.Replace( "\"", "" );		// ""を取り外し
				// A drive path has ':' at index 1; when it is anywhere else, the first character
				// is dropped.
				if( exepath.IndexOf( ":" ) != 1 ) {			// C : を先頭部に残し \を残す
					exepath = exepath.Substring( 1 );
				}
				// With exename_flg true the result is the folder, for example "C:\\P"; with false
				// it is the full executable path.
				if( exename_flg ) {
					val = Path.GetDirectoryName( exepath );
				} else {
					val = exepath;
				}
			}
			return val;
		}
	}
}

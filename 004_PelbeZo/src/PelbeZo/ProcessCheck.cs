/*
 * Reports whether at least one process with the given name is running; GetProcessesByName takes
 * the name without the ".exe" extension. The loop only checks whether the returned array is
 * non-empty.
 */
using System.Diagnostics;

namespace PelbeZo {
	class ProcessCheck {
		private string _pname;

		public ProcessCheck( ) {
			_pname = "";
		}
		public ProcessCheck( string pname ) {
			_pname = pname;
		}

		public string pname {
			get { return _pname; }
			set { _pname = value; }
		}

		// プロセス名と同名の再生プログラムが起動しているかチェック
		public bool PnameExist( ) {
			Process[] ps = Process.GetProcessesByName( _pname );

			Process ps2 = null;
			foreach( Process p in ps ) {
				ps2 = p;
				break;
			}
			if( ps2 != null ) {
				return true;
			}
			return false;
		}
	}
}

/*
 * Wraps the folder, open-file and save-file dialogs behind one object. Path, Filter and FileName
 * are both inputs and outputs: set them, call a Browse method, and when it returns 1 read the
 * chosen value back. A return of 0 means the user cancelled and the properties are left unchanged.
 * Each dialog is created and disposed within a single call.
 */
using System.Windows.Forms;

namespace PelbeZo {
	// ブラウズダイヤログ
	class BrowsDialog {
		private string _Path;
		private string _Filter;
		private string _FileName;

		public BrowsDialog( ) {
			// Fields start empty, so a dialog opened without setup has no initial directory,
			// filter or preset name.
			_Path = "";
			_Filter = "";
			_FileName = "";
		}

		public string Path {
			get { return _Path; }
			set { _Path = value; }
		}

		public string Filter {
			get { return _Filter; }
			set { _Filter = value; }
		}

		public string FileName {
			get { return _FileName; }
			set { _FileName = value; }
		}

		public int OpenFolderBrows(bool newf, bool msg,string Description) {
			FolderBrowserDialog fbd = new FolderBrowserDialog();
			int result = (int)BROWS.Cancel;

			fbd.SelectedPath = _Path;
			// 新しいフォーダーボタンの表示フラグ
			if( newf ) {
				fbd.ShowNewFolderButton = true;
			} else {
				fbd.ShowNewFolderButton = false;
			}
			fbd.Description = Description;
			// OKボタンがクリックされた時にパスを返す
			if( fbd.ShowDialog() == DialogResult.OK ) {
				// The folder browser updates only Path; FileName keeps whatever was set before.
				_Path = fbd.SelectedPath;
				result = (int)BROWS.Select;
			}
			fbd.Dispose();

			return result;
		}

		public int OpenFileBrows( ) {
			int result = (int)BROWS.Cancel;
			OpenFileDialog ofd = new OpenFileDialog();

			ofd.InitialDirectory = _Path;
			ofd.Filter = _Filter;
			ofd.FileName = _FileName;

			if( ofd.ShowDialog() == DialogResult.OK ) {

				// FileName receives the full chosen path, so a later call opens with that file
				// preselected.
				_FileName = ofd.FileName;
				result = (int)BROWS.Select;
			}
			ofd.Dispose();

			return result;
		}

		public int SaveFileBrows( ) {
			int result = (int)BROWS.Cancel;
			SaveFileDialog sfd = new SaveFileDialog();

			sfd.InitialDirectory = _Path;
			sfd.Filter = _Filter;
			sfd.FileName = _FileName;
			// A new name may be typed, the user is asked before an existing file is replaced, and
			// no prompt appears before a new file is created.
			sfd.CheckFileExists = false;
			sfd.CreatePrompt = false;
			sfd.OverwritePrompt = true;

			if( sfd.ShowDialog() == DialogResult.OK ) {

				_FileName = sfd.FileName;
				result = (int)BROWS.Select;
			}
			sfd.Dispose();

			return result;
		}
	}
}

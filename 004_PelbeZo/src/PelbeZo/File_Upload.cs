/*
 * Uploads a local file to an FTP URI using the credentials in Fusername and Fpassword, which must
 * be set before FtpUpLoad is called. The file is streamed to the request in 10 KB chunks. Network
 * and file errors are not caught, so they reach the caller.
 */
using System;
using System.IO;
using System.Net;
using System.Windows.Forms;

namespace PelbeZo {
	class File_Upload {
		private string _Fusername;
		private string _Fpassword;

		public string Fusername {
			get { return _Fusername; }
			set { _Fusername = value; }
		}
		public string Fpassword {
			get { return _Fpassword; }
			set { _Fpassword = value; }
		}

		// FTP UpLoad
		public void FtpUpLoad(string filepath, Uri uploaduri) {

			FtpWebRequest ftpreq = (FtpWebRequest)WebRequest.Create( uploaduri );
			ftpreq.Credentials = new NetworkCredential( _Fusername, _Fpassword );
			ftpreq.Method = WebRequestMethods.Ftp.UploadFile;
			ftpreq.KeepAlive = false;
			// The transfer uses ASCII mode and an active connection with no reuse, and the
			// 10-second Timeout covers obtaining the request stream.
			ftpreq.UseBinary = false;
			ftpreq.UsePassive = false;
			ftpreq.Timeout = 10000;

			using( Stream reqStream = ftpreq.GetRequestStream() ) {
				using( FileStream fStream = new FileStream( filepath, FileMode.Open, FileAccess.Read ) ) {
					byte[] buf = new byte[10240];
					while( true ) {
						// ファイル読み込み
						int readSize = fStream.Read( buf, 0, buf.Length );
						// Read returns 0 only at end of file, and a short read just sends fewer
						// bytes. For example, a 25,000-byte file goes out as 10240, 10240 and
						// 4520.
						if( readSize == 0 ) {
							break;
						}
						// FTPにアップロード
						reqStream.Write( buf, 0, readSize );
					}
				}
			}
		}
	}
}

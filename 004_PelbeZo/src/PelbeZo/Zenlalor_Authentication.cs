/*
 * Checks a key number against a key-list file fetched over HTTP. The file is downloaded into the
 * application's folder using proxy and basic-auth values from Config, and the key is checked for
 * length. CodeSettings.DecryptLine then reads the file with the key, and the downloaded file is
 * deleted. The answer is coder.keyno_result. A failed download, a missing file or a DecryptLine
 * exception shows a message box and returns false; a too-short key returns false with no message.
 */
using System;
using System.IO;
using System.Windows.Forms;
using Microsoft.Win32;

namespace PelbeZo
{
    class Zenlalor_Authentication
    {
        /// <summary>
        /// Folder of the running assembly, fixed when the object is created. The downloaded file is
        /// placed here.
        /// </summary>
        private string _AppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location);

        public Zenlalor_Authentication()
        {
            
        }

        public bool ZenlalorChk(String KeyNo)
        {
            string url = "";

            string path = _AppPath + "\\sysuser_authentication.ect";

            url = "http://downloads.example/auth/sysuser_authentication.ect";
            //初期に追加した認証ファイルのダウンロード
            HTTP_Access Http_cls = new HTTP_Access();
            Http_cls.uri = url;                                 //アクセス先のURI
            Http_cls.downfile = path;               //ダウンロード後に出力する先

            Http_cls.Paddress = Config.padress;                 //プロキシ
            Http_cls.Pport = Config.pport;                      //ポート
            Http_cls.Pusername = Config.pusername;              //プロキシユーザ
            Http_cls.Ppassword = Config.ppassword;              //プロキシパスワード
            Http_cls.Cusername = Config.BASIC_USERNAME;
            Http_cls.Cpassword = Config.BASIC_PW;

            try
            {
                Http_cls.File_HttpDownLoad(Config.connecttype, Config.preq, true);//ダウンロード開始
            }
            catch (Exception E)
            {
                MessageBox.Show(E.Message, "システムプラン認証エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return false;
            }

            CodeSettings coder = new CodeSettings();
            // Config.zenlalor_auth is reset to false before any key check, and this method never
            // sets it back to true.
            Config.zenlalor_auth = false;

            //キー入力チェック
            if (KeyNo != null)
            {
                // A null, empty or one-character key is refused without a message: "A" returns
                // false while "AB" goes on. These returns come before the delete step, so the
                // downloaded file stays in the folder.
                if (KeyNo.Length <= 1)
                {
                    return false;
                }
            }
            else
            {
                return false;
            }

            //ファイルが無い場合
            if (File.Exists(Http_cls.downfile) == false)
            {
                MessageBox.Show("指定されたファイルは存在しません。", "システムプラン認証エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return false;
            }

            //チェックするキー情報格納ファイルのパスとキー番号を引数に渡す
            //キー情報格納ファイルのパス
            string keyPath = path;
            //キーの値(確認したいキー)
            try
            {
                coder.DecryptLine(keyPath, KeyNo);
            }
            catch(Exception E)
            {
                MessageBox.Show(E.Message, "システムプラン認証エラー",MessageBoxButtons.OK,MessageBoxIcon.Warning);
                return false;
            }

            if (File.Exists(Http_cls.downfile) == true)
            {
                FileInfo inf = new FileInfo(Http_cls.downfile);
                // File.Delete refuses read-only files, so the read-only flag is cleared first.
                if ((inf.Attributes & FileAttributes.ReadOnly) == FileAttributes.ReadOnly)
                {
                    inf.Attributes = FileAttributes.Normal;
                }

                try
                {
                    File.Delete(Http_cls.downfile);      //認証キー一覧ファイル一時作成分を削除
                }
                catch
                {
                    //あきらめる。
                }
            }

            return coder.keyno_result;

        }

    }
}

/*
 * Calls the service's REST API with HTTP credentials and returns the reply body as parsed XML,
 * turning HTTP and API failures into readable exceptions. Get_WebRestXML fills an HTTP_Access from
 * the proxy settings in Config and this object's id and password, takes the prepared request from
 * it, and hands it to GetResponse. GetResponse sends the request and parses the body with
 * GetRestXML. On failure it also parses the error body and condenses it with APIError, so the
 * thrown message carries the API's own reason next to the HTTP status.
 */
using System;
using System.Linq;
using System.IO;
using System.ServiceModel;
using System.ServiceModel.Syndication;
using System.Text;
using System.Xml;
using System.Xml.Linq;
using System.Net;
using System.Net.Security;

namespace PelbeZo
{
	class DradevoAPI
	{
		private string _bid;
		private string _bpassword;

		//コンストラクタ1
		public DradevoAPI()
		{
			// The id comes from Config as stored, while the password is the trimmed Config.userpw
			// passed through CodeSettings.DecryptString.
			_bid = Config.userid;
			CodeSettings cs = new CodeSettings();
			_bpassword = cs.DecryptString(Config.userpw.Trim());
		}

		//コンストラクタ2
		public DradevoAPI(string bpassword, string bid)
		{
			// The password comes first in the argument list and is stored as given, with no
			// decryption.
			_bid = bid;
			_bpassword = bpassword;
		}

		//プロパティ
		public string bid
		{
			get { return _bid; }
			set { _bid = value; }
		}
		public string bpassword
		{
			get { return _bpassword; }
			set { _bpassword = value; }
		}

		#region "Web Rest API"

		public XElement Get_WebRestXML(string apiurl)
		{
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;

			#region "HTTP要求の準備"
			// Config.connecttype selects the proxy mode, and true makes every API call send the id
			// and password as HTTP credentials.
			HTTP_Access HTTPreq = new HTTP_Access(Config.connecttype, Config.preq, true);

			//Proxy設定
			HTTPreq.Paddress = Config.padress;
			HTTPreq.Pport = Config.pport;
			HTTPreq.Pusername = Config.pusername;
			HTTPreq.Ppassword = Config.ppassword;

			//Credential設定
			CodeSettings cs = new CodeSettings();
			HTTPreq.Cusername = _bid;
			HTTPreq.Cpassword = _bpassword;
			HTTPreq.uri = apiurl;

			//WebRequestの作成
			HttpWebRequest webreq_Val = null;
			try
			{
				webreq_Val = HTTPreq.Get_WebRequest();
			}
			catch (Exception ex)
			{
				// Only the message is kept; the failure is rethrown as an ApplicationException.
				throw new ApplicationException(ex.Message);
			}
			// The 20-second limit is set after the request is built but before it is sent, so
			// GetResponse fails with a timeout WebException after 20000 ms.
			webreq_Val.Timeout = 20000;
			#endregion

			//WebResponseからのデータ受信
			XElement myXml = null;
			try
			{
				myXml = GetResponse(webreq_Val, true);
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}
			return myXml;
		}

		//WebResponseからXML読み取り
		private XElement GetResponse(HttpWebRequest webreq, bool xmlget)
		{
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;

			XElement xmlLoadAfterResponse = null;
			string errApiProc = "";

			try
			{
				// The response is disposed as soon as its body has been parsed.
				using (var webres = (HttpWebResponse)webreq.GetResponse())
				{
					if (xmlget)
					{
						xmlLoadAfterResponse = GetRestXML(webres);
					}
				}
			}
			catch (WebException wex)
			{
				//APIのエラー文の取得
				try
				{
					// When there was no server reply, wex.Response is null, so GetRestXML throws;
					// that exception, like a non-XML error body, is caught and its message becomes
					// errApiProc.
					var errorResponse = (HttpWebResponse)wex.Response;
					errApiProc = APIError(GetRestXML(errorResponse));
				}
				catch (Exception e2)
				{
					errApiProc = e2.Message;
				}

				if (wex.Status == WebExceptionStatus.ProtocolError)
				{
					var errorResponse = (HttpWebResponse)wex.Response;
					string msg = "";
					//API未作動の時のエラーメッセージをコール
					switch (Convert.ToInt32(errorResponse.StatusCode))
					{
						//Unauthorized APIの作動エラー
						case 401:
							// For 401 the message is only the API summary, for example the fixed
							// credential and plan notice when the body's status is 401.
							throw new Exception(errApiProc);

						//Request Timeout クライアントは、完了する時間内にリクエストを送信していません。
						case 408:
							msg = "ただいま大変混み合っている可能性があります。" + "\r\n" +
							"お手数ですがしばらく時間をおいてから再度アクセスしてみてください。" + "\r\n" + "\r\n";
							break;

						//Not Found
						case 404:
							msg = "ファイルが見つかりませんでした。" + "\r\n" + "\r\n";
							break;

						//Payment Required
						case 402:
						//Forbidden 要求を使用できるリソースとして認識したが、結果として得られる要求の実行を拒否しました。
						case 403:
						//Method Not Allowed 要求された HTTP メソッドはこのリソースに対しては許可されていません。
						case 405:
						//Not Acceptable 実行された動作はターゲット リソースではサポートされていません。
						case 406:
						//Proxy Authentication Required クライアントは、まずプロキシで自身を認証します。
						case 407:
							msg = Config.CONNECTED_ERROR_MSG;
							break;

						//Conflict
						case 409:
							msg = Config.CONNECTED_ERROR_MSG;
							break;
					}

					// For a 404 whose error body says status 404 and error "x", the message joins
					// "レスポンスエラー1", the not-found text, "NotFound：" with the description, the
					// exception message, and "ステータス:404 メッセージ:x".
					throw new Exception("レスポンスエラー1" + "\r\n" + msg + errorResponse.StatusCode + "：" + errorResponse.StatusDescription
						+ "\r\n" + wex.Message + "\r\n" + "\r\n" + errApiProc);
				}

				string errMessage = "";
				// The same localized-timeout text match as in HTTP_Access decides whether the
				// busy-server advice is prepended.
				if (wex.Message.Contains("操作はタイムアウトになりました。"))
				{
					errMessage = "ただいま大変混み合っている可能性があります。" + "\r\n" +
					"お手数ですがしばらく時間をおいてから再度アクセスしてみてください。" + "\r\n" + "\r\n" + wex.Message;
				}
				else
				{
					errMessage = "レスポンスエラー2" + "\r\n" + wex.Message + "\r\n" + "\r\n" + errApiProc;
				}
				throw new Exception(errMessage);
			}
			catch (Exception ex)
			{
				// Catches only failures from the try itself, such as an unparsable success body,
				// because exceptions thrown by the WebException handler bypass this clause;
				// errApiProc is then still empty.
				throw new Exception("レスポンスエラー3" + "\r\n" + ex.Message + "\r\n" + "\r\n" + errApiProc);
			}
			return xmlLoadAfterResponse;
		}


		//XMLの取得
		private XElement GetRestXML(HttpWebResponse webres)
		{
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;

			XmlDocument xmlDoc = new XmlDocument();
			XElement myXml = null;
			try
			{
				// The body is always decoded as UTF-8 whatever charset the response declares, and
				// XElement.Parse throws on an empty or malformed body.
				Encoding enc = Encoding.GetEncoding("utf-8");

				using (var stream = webres.GetResponseStream())
				{
					using (var sr = new StreamReader(stream, enc))
					{
						myXml = XElement.Parse(sr.ReadToEnd());
					}
				}
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}
			return myXml;
		}

		//APIのエラー文の取得
		private string APIError(XElement myXml)
		{
			string stat, err, str;
			stat = "";
			err = "";
			str = "";
			try
			{
				// Walks every element in document order, so if status or error appears more than
				// once, the last one read wins.
				XmlReaderSettings settings = new XmlReaderSettings();
				using (var sr = new StringReader(myXml.ToString()))
				using (var reader = XmlReader.Create(sr, settings))
				{
					while (reader.Read())
					{
						if (reader.NodeType == XmlNodeType.Element & reader.LocalName == "status")
						{
							stat = reader.ReadString();
						}
						if (reader.NodeType == XmlNodeType.Element & reader.LocalName == "error")
						{
							err = reader.ReadString();
						}
					}
				}
			}
			catch (Exception ex)
			{
				throw new Exception(ex.Message);
			}

			// A status of "401" gets a fixed notice. Otherwise the values are listed, so
			// <status>400</status><error>bad</error> gives "ステータス:400", a line break, then
			// "メッセージ:bad". Missing elements leave the values empty.
			if (stat == "401")
			{
				str = "入力されている「ユーザーIDとパスワード」または「システムプランID」では実行できません。" + "\r\n" +
				"正しく入力されているか、プレミアムサポートまたはシステムプランに加入されているかご確認下さい。";
			}
			else
			{
				str = "ステータス:" + stat + "\r\n" +
				"メッセージ:" + err;
			}
			return str;
		}

		//自己証明書エラーの取り扱い【resultsigned,resultComment】
		//Webサーバーに自己署名の証明書等で暗号化した通信（SSL通信|SSL3.0|TLS1.0など）を行います。
		//自己署名の証明書は、WindowsのPKIの枠組みでは証明書の署名検証エラーとなるため証明書の信頼性検証エラーが発生します。
		//【委譲】【delegate】【匿名メソッド】
		//このコールバック関数ではWindowsのPKIによる証明書の検証結果に従い、
		//検証エラーが無い場合のみ通信を許可します。
		//サブルーチンがコールバック関数の場合、同じdelegateを登録すると、同じインスタンスになってしまうため、
		//どのスレッドが最後に登録を行ったかに依存します。

		private bool OnRemoteCertificateValidationCallback(
		// 以下、署名検証時に使用される引数
		object sender, System.Security.Cryptography.X509Certificates.X509Certificate certificate,
		System.Security.Cryptography.X509Certificates.X509Chain chain, System.Net.Security.SslPolicyErrors sslPolicyErrors)
		{
			// Same rule as the callback in HTTP_Access; whichever assignment ran last is the one
			// in effect for the whole process.
			return sslPolicyErrors == SslPolicyErrors.None;
		}


		#endregion


	}
}

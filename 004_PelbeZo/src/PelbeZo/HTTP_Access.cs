/*
 * Builds an HttpWebRequest for a URI and applies a user agent, optional request headers, HTTP
 * credentials and one of four proxy modes. It then returns the result as the request itself, a
 * response stream, a saved file or a readable exception. The constructor records the proxy mode
 * and the two authentication flags, and callers set the string properties before asking for a
 * request. Get_WebRequest, GetResponseStream and File_HttpDownLoad all run the same order:
 * HTTP_Request, then Credential if needed, then Proxy_Setting. Credential and Proxy_Setting write
 * into the _webreq that HTTP_Request created, so they fail if it has not been created.
 * HTTP_Response stores the reply in _webres, which the stream, size and download steps read
 * afterwards.
 */
using System;
using System.Linq;
using System.IO;
using System.Net;
using System.Threading;


namespace PelbeZo
{
	class HTTP_Access
	{
		//URIの送信
		private string _uri;
		//ダウンロード
		private string _downfile;
		//プロキシサーバIPアドレス
		private string _Paddress;
		//プロキシサーバポートの番号
		private string _Pport;
		//プロキシサーバのユーザID
		private string _Pusername;
		//プロキシサーバのパスワード
		private string _Ppassword;
		//HTTP認証ファイルのユーザID
		private string _Cusername;
		//HTTP認証ファイルのパスワード
		private string _Cpassword;
		//HttpWebRequest
		private HttpWebRequest _webreq;
		/// <summary>
		/// Set only by HTTP_Response, and null until a response has been received, which
		/// GetDataSize checks for.
		/// </summary>
		private HttpWebResponse _webres;
		/// <summary>
		/// Proxy mode: 1 none, 2 default, 3 named address and port, 4 PAC; other values leave the
		/// request's proxy as Create set it.
		/// </summary>
		private int _setflg;
		/// <summary>
		/// When true, the named proxy of mode 3 receives Pusername and Ppassword as credentials.
		/// </summary>
		private bool _userpw_req;
		//HTTP認証が必要かどうか
		private bool _cre_req;
		//pacファイルのURL
		private string _Ppacurl;

		//ユーザーエージェント文字列の独自設定用
		private bool _UseragentFlg;
		private string _Useragent;

		//requestヘッダー用
		private bool _req_HeaderFlg;
		/// <summary>
		/// These values are applied together only when _req_HeaderFlg is true, so with the flag on,
		/// a missing method, host or header name makes HTTP_Request throw.
		/// </summary>
		private string _req_Method;
		private Version _req_ProtocolVersion;
		private string _req_ContentType;
		private DateTime _req_Date;
		private string _req_Host;
		private string _req_HeadersName;
		private string _req_HeadersVaule;

		//コンストラクタ　HTTP_Access()【引数名はなし】		
		public HTTP_Access()
		{
			// Leaves _setflg at 0, so Proxy_Setting matches no mode; credentials and the user
			// agent also stay unset, and this constructor does not assign the certificate
			// callback.
			_uri = "";
			_downfile = "";
			_Paddress = "";
			_Pport = "";
			_Pusername = "";
			_Ppassword = "";
			_Ppacurl = "";
		}

		//コンストラクタ　HTTP_Access(int setflg, bool userpw_req, bool cre_req)
		//setflg:HTTP通信方式 userpw_req:プロキシ認証のフラグ
		//cre_req:認証URIのフラグ
		public HTTP_Access(int setflg, bool userpw_req, bool cre_req)
		{
			// These flags drive Get_WebRequest and GetResponseStream, while File_HttpDownLoad
			// takes its own values as arguments. The callback assigned below is one process-wide
			// setting, shared by every instance here and in DradevoAPI.
			_setflg = setflg;
			_userpw_req = userpw_req;
			_cre_req = cre_req;
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;
		}

		#region プロパティ変数の定義

		// URI文字列
		public string uri
		{
			get { return _uri; }
			set { _uri = value; }
		}

		// ダウンロードしたファイルのパス
		public string downfile
		{
			get { return _downfile; }
			set { _downfile = value; }
		}

		// プロキシサーバアドレス
		public string Paddress
		{
			get { return _Paddress; }
			set { _Paddress = value; }
		}

		// プロキシサーバポートの番号
		public string Pport
		{
			get { return _Pport; }
			set { _Pport = value; }
		}

		// プロキシサーバのユーザID
		public string Pusername
		{
			get { return _Pusername; }
			set { _Pusername = value; }
		}

		// プロキシサーバのパスワード
		public string Ppassword
		{
			get { return _Ppassword; }
			set { _Ppassword = value; }
		}

		//HTTP認証ファイルのユーザID
		public string Cusername
		{
			get { return _Cusername; }
			set { _Cusername = value; }
		}

		//HTTP認証ファイルのパスワード
		public string Cpassword
		{
			get { return _Cpassword; }
			set { _Cpassword = value; }
		}

		//pacファイルのパス
		public string Ppacurl
		{
			get { return _Ppacurl; }
			set { _Ppacurl = value; }
		}

		//ユーザーエージェントの有無
		public bool UseragentFlg
		{
			get { return _UseragentFlg; }
			set { _UseragentFlg = value; }
		}

		//ユーザーエージェントの情報
		public string Useragent
		{
			get { return _Useragent; }
			set { _Useragent = value; }
		}

		//リクエストヘッダーオプションの有無
		public bool req_HeaderFlg
		{
			get { return _req_HeaderFlg; }
			set { _req_HeaderFlg = value; }
		}

		//リクエストメソッドの情報
		public string req_Method
		{
			get { return _req_Method; }
			set { _req_Method = value; }
		}

		//HTTPバージョンの情報
		public Version req_ProtocolVersion
		{
			get { return _req_ProtocolVersion; }
			set { _req_ProtocolVersion = value; }
		}

		//コンテンツタイプ
		public string req_ContentType
		{
			get { return _req_ContentType; }
			set { _req_ContentType = value; }
		}

		//ホストヘッダー
		public string req_Host
		{
			get { return _req_Host; }
			set { _req_Host = value; }
		}

		//HTTPリクエストの日付
		public DateTime req_Date
		{
			get { return _req_Date; }
			set { _req_Date = value; }
		}

		//HTTPリクエストの要求の名前
		public string req_HeadersName
		{
			get { return _req_HeadersName; }
			set { _req_HeadersName = value; }
		}

		//HTTPリクエストの要求の値
		public string req_HeadersVaule
		{
			get { return _req_HeadersVaule; }
			set { _req_HeadersVaule = value; }
		}
		#endregion

		//uri要求
		public void HTTP_Request(string uri)
		{
			try
			{
				//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
				//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
				//どのスレッドが最後に登録を行ったかに依存します。
				//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

				//このような場合
				// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
				ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;

				// An empty _uri makes Create throw, and a non-HTTP scheme makes the cast fail;
				// both leave the method as a "Requestエラー:" exception that keeps the original as
				// inner exception.
				_webreq = (HttpWebRequest)WebRequest.Create(uri);

				//ユーザーエージェント文字列の指定
				if (_UseragentFlg)
				{
					_webreq.UserAgent = _Useragent;
				}

				//リクエストヘッダー部への設定
				if (_req_HeaderFlg)
				{
					_webreq.Method = _req_Method;
					_webreq.ProtocolVersion = _req_ProtocolVersion;
					_webreq.ContentType = _req_ContentType;
					_webreq.Date = _req_Date;
					_webreq.Host = _req_Host;
					// Headers.Add rejects names that HttpWebRequest manages itself, such as
					// Content-Type or Host, so only a custom header name works here.
					_webreq.Headers.Add(_req_HeadersName, _req_HeadersVaule);
				}
			}
			catch (Exception ex)
			{
				throw new Exception("Requestエラー:" + ex.Message, ex);
			}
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
			// Accepts the server certificate only when the platform's chain and name checks
			// reported no error; a self-signed or mismatched certificate ends the connection
			// attempt.
			return sslPolicyErrors == System.Net.Security.SslPolicyErrors.None;
		}

		//Credential
		public void Credential()
		{
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;

			try
			{
				// These credentials answer the server's authentication challenge; proxy
				// credentials are set separately in Proxy_Setting.
				_webreq.Credentials = new NetworkCredential(_Cusername, _Cpassword);  //.Net3.0
			}
			catch (Exception ex)
			{
				throw new Exception("Credentialエラー:" + ex.Message, ex);
			}
		}

		//Proxy設定
		public void Proxy_Setting(int setflg, string address, string port, bool userpw_req, string username, string password)
		{
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;

			try
			{
				// Values outside 1 to 4 match no case, so the request keeps the proxy that
				// WebRequest.Create gave it.
				switch (setflg)
				{
					//プロキシ無し
					case 1:
						// A null proxy makes the request connect directly to the server.
						_webreq.Proxy = null;
						break;
					//デフォルトのプロキシ
					case 2:
						_webreq.Proxy = System.Net.WebRequest.DefaultWebProxy;
						break;
					//プロキシ指定
					case 3:
						// These checks throw inside the try, so the caller sees them with the
						// "Proxyセッティングエラー:" prefix.
						if (string.IsNullOrEmpty(address))
						{
							throw new Exception("アドレスが未入力です。");
						}
						if (string.IsNullOrEmpty(port))
						{
							throw new Exception("ポートが未入力です。");
						}
						// The address and port are joined as "host:port", for example "proxy" and
						// "8080" give "proxy:8080", which WebProxy reads as an http proxy address.
						WebProxy myProxy = new WebProxy(address + ":" + port);
						if (userpw_req)
						{
							myProxy.Credentials = new NetworkCredential(username, password);
						}
						_webreq.Proxy = myProxy;
						break;
					//Pac指定
					case 4:
						// The PAC script decides the proxy per destination, so the lookup uses the
						// URI of the request being built.
						string destinationUrl = _webreq.RequestUri.AbsoluteUri;
						string entireUrl; 
						GET_ProxyPacUrl get_Proxy_PacUrl = new GET_ProxyPacUrl();

						//PACで指定したプロキシサーバーのアドレス 
						//例：URL="DIRECT"								→直接サーバーアクセス 
						//　　URL="http://proxy:8080"					→urlを指定するとそこからアクセスする
						//　　URL="http://proxy:8080; DIRECT"			→proxyゲートをかましてそれに失敗したら直アクセス 
						//　　URL="http://proxy:8080; http://proxy:80"	→</proxy:8080>を優先して<proxy:80>参照</proxy:80>
						try
						{
							// Any lookup failure collapses to an empty string, which sends control
							// to the system-proxy branch below.
							entireUrl = get_Proxy_PacUrl.GetProxyForUrlUsingPac(destinationUrl, _Ppacurl);
						}
						catch
						{
							entireUrl = "";
						}

						// 第１段階
						// Pac(ファイル名)で直指定されていた場合、使用　_IE内容と一致
						if (!string.IsNullOrEmpty(entireUrl))
						{
							// WinHTTP lists the proxies in order of preference, separated by
							// semicolons or spaces: the first is used, and DIRECT means none.
							string firstProxy = entireUrl.Split(new[] { ';', ' ' }, StringSplitOptions.RemoveEmptyEntries)[0];
							WebProxy myPacProxy = firstProxy == "DIRECT" ? new WebProxy() : new WebProxy(firstProxy);
							_webreq.Proxy = myPacProxy;
						}
						// 第２段階
						// Pac(ファイル名)の指定が無かった場合、IEの指定を使用
						else
						{
							IWebProxy hProxy = null;
							// The system proxy follows the current user's IE settings and
							// authenticates with the logged-on user's default credentials.
							hProxy = WebRequest.GetSystemWebProxy();
							//IEに指定されていたもの（Ipと番号）で、Proxyに指定されていたらそれで実施、されていなかったら
							//IEに指定されていたものとId,Passwordで指定していたらそれで実施する（優先順位はある）
							hProxy.Credentials = CredentialCache.DefaultCredentials;
							_webreq.Proxy = hProxy;
						}
						break;
				}
			}
			catch (Exception ex)
			{
				throw new Exception("Proxyセッティングエラー:" + ex.Message, ex);
			}
		}

		//WebRequest オブジェクトでのプロキシの使用
		//デフォルトでは、Proxy プロパティは global.config ファイル system.net セクションの defaultProxy スタートアッ
		//プ要素で、または GlobalProxySelection.Select プロパティを変更することでも設定できます。
		//カスタム ProxyHttpT ClassからWebRequestを作成する方法
		//代替プロキシのセキュリティ ポリシーを使用している場合は、
		//Web 要求がトラフィックをサーバーに送信するために使用するネットワーク アドレスを指定するアドレス (URI) に格納します。
		//send 許可を含む WebRequestPermission を保持しているが、
		//存在しない代替プロキシ アドレスを要求が受信する場合、SecurityException がスローされます。
		//ユーザー アプリケーションがユーザー名とパスワードの認証を必要とする認証済み送り先に Web 要求を送信した場合、
		//WebRequestPermission に指定された受け入れ可能な認証スキームの一覧で、
		//認証済み送り先を識別できない限り、ProtocolViolationException がスローされます。

		//Web_Request
		public HttpWebRequest Get_WebRequest()
		{
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;
			// Returns the configured request without sending it, so the caller can still change it
			// (DradevoAPI sets Timeout) before calling GetResponse.
			try
			{
				HTTP_Request(_uri);

				if (_cre_req)
				{
					Credential();
				}

				Proxy_Setting(_setflg, _Paddress, _Pport, _userpw_req, _Pusername, _Ppassword);
			}
			catch (Exception ex)
			{
				// Only the message survives: the inner exception and original type are not passed
				// on, but the stage prefixes added by the steps remain in the text.
				throw new Exception(ex.Message);
			}

			return _webreq;
		}

		//Responseエラーの処理 ステータスコードにより、登録エラー処理への移動
		//遅れる可能性があるのでwin7x64&OS=DTSの環境ではApp.configのHTTP要求の既定のタイムアウト値を500-1000へ変更
		public void HTTP_Response()
		{
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。
			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;
			try
			{
				// This sends the request; a non-success status code arrives as a WebException
				// instead of a response.
				_webres = (HttpWebResponse)_webreq.GetResponse();
			}
			catch (WebException httpres)
			{
				// ProtocolError means the server answered with a status code; failures with no
				// reply, such as timeouts, go to the message-based path below.
				if (httpres.Status == WebExceptionStatus.ProtocolError)
				{
					using (var errorResponse = (HttpWebResponse)httpres.Response)
					{
						string str = "";
						// Unlisted codes such as 500 leave str empty. A 404 gives "Responseエラー:",
						// a line break, the not-found text, then "NotFound：" plus the status
						// description and the exception message.
						switch (Convert.ToInt32(errorResponse.StatusCode))
						{
							//Request Timeout クライアントは、完了する時間内にリクエストを送信していません。
							case 408:
								str = "ただいま大変混み合っている可能性があります。" + "\r\n" +
								"お手数ですがしばらく時間をおいてから再度アクセスしてみてください。" + "\r\n" + "\r\n";
								break;
							//Not Found
							case 404:
								str = "ファイルが見つかりませんでした。" + "\r\n" + "\r\n";
								break;
							//Payment Required
							case 402:
							//Forbidden
							case 403:
							//Method Not Allowed 要求された HTTP メソッドはこのリソースに対しては許可されていません。
							case 405:
							//Not Acceptable 実行された動作はターゲット リソースではサポートされていません。
							case 406:
							//Proxy Authentication Required クライアントは、まずプロキシで自身を認証します。
							case 407:
								str = Config.CONNECTED_ERROR_MSG;
								break;
							//Conflict
							case 409:
								str = Config.CONNECTED_ERROR_MSG;
								break;
						}
						// Exceptions thrown inside this catch are not caught by the later catch
						// (Exception), so they leave the method with only the text built here.
						throw new Exception("Responseエラー:" + "\r\n" + str +
						errorResponse.StatusCode + "：" + errorResponse.StatusDescription + "\r\n" + httpres.Message);
					}
				}
				string msg = "";
				// Matches the timeout text of the Japanese-localized framework message; any other
				// wording is passed on unchanged.
				if (httpres.Message.Contains("操作はタイムアウトになりました。"))
				{
					msg = "ただいま大変混み合っている可能性があります。" + "\r\n" +
					"お手数ですがしばらく時間をおいてから再度アクセスしてみてください。" + "\r\n" + "\r\n" + httpres.Message;
				}
				else
				{
					msg = httpres.Message;
				}
				throw new Exception(msg);
			}
			catch (Exception ex)
			{
				// Reached only by exceptions other than WebException, for example when _webreq has
				// not been created yet.
				throw new Exception("Responseエラー:" + ex.Message, ex);
			}
		}

		//レスポンスストリームの取り出し
		public Stream GetResponseStream()
		{
			// The caller owns the returned stream and should dispose it, which also releases the
			// underlying response.
			Stream webr = null;

			try
			{
				HTTP_Request(_uri);

				if (_cre_req)
				{
					Credential();
				}

				Proxy_Setting(_setflg, _Paddress, _Pport, _userpw_req, _Pusername, _Ppassword);
				HTTP_Response();

				webr = _webres.GetResponseStream();
			}
			catch (Exception ex)
			{
				throw new Exception("GetResponseStreamエラー" + "\r\n" + ex.Message, ex);
			}
			return webr;
		}

		/// <summary>
		/// Creates or truncates the file at _downfile for writing; the caller must dispose the
		/// stream it receives.
		/// </summary>
		public FileStream FileStream()
		{
			FileStream FileStr = null;
			try
			{
				FileStr = new FileStream(_downfile, FileMode.Create, FileAccess.Write);
			}
			catch (Exception ex)
			{
				throw new Exception("FileStream作成エラー" + "\r\n" + ex.Message, ex);
			}
			return FileStr;
		}

		//Webサーバーの戻り値_コンテンツの長さを取得
		public long GetDataSize()
		{
			long retsize = 0;

			try
			{
				//コンテンツの大きさを取得
				if (_webres != null)
				{
					// ContentLength is -1 when the server sent no length header, and the method
					// returns 0 when no response has been received.
					retsize = _webres.ContentLength;
				}
			}
			catch (Exception ex)
			{
				throw new Exception("GetDataSizeエラー" + "\r\n" + ex.Message, ex);
			}

			return retsize;
		}

		//uriのファイルをダウンロードしてファイルに保存する
		public void File_HttpDownLoad(int setflg, bool userpw_req, bool cre_req)
		{
			//スレッド処理での注意点としてコールバック関数にメソッドを登録する際
			//同じdelegateを登録していると C# では同じインスタンスになってしまうため、
			//どのスレッドが最後に登録を行ったかに依存します。
			//この自己証明書の取り扱いを行うメソッドは汎用性が高く、※他の処理でも利用※する場合も考えられます。

			//このような場合
			// →　delegateの同じインスタンスを登録することで、同じメソッドで共用することが可能になります。
			ServicePointManager.ServerCertificateValidationCallback = OnRemoteCertificateValidationCallback;
			// Uses the arguments instead of the constructor's flags, so the proxy mode can differ
			// per download; the address and credentials still come from the properties.
			try
			{
				HTTP_Request(_uri);

				if (cre_req)
				{
					Credential();
				}

				Proxy_Setting(setflg, _Paddress, _Pport, userpw_req, _Pusername, _Ppassword);

				HTTP_Response();

				// The using blocks close both streams even on failure. FileMode.Create has already
				// truncated the file, so an interrupted download leaves a partial file.
				using (Stream webr = _webres.GetResponseStream())
				{
					//ファイルストリームの生成
					using (var stream = new FileStream(_downfile, FileMode.Create, FileAccess.Write))
					{
						//格納用のバッファを10KB(10240)に定義
						var buffer = new byte[10240];
						// Copies in chunks until Read returns 0 at end of stream, writing only the
						// bytes actually read: a 25000-byte body gives reads of 10240, 10240 and
						// 4520, then 0.
						while (true)
						{
							//WebストリームからBufferへ格納するByteデータを読み取る
							int size = webr.Read(buffer, 0, buffer.Length);

							//サーバー側で読み取れなくなった時点で抜ける
							if (size == 0)
							{
								break;
							}

							//Bufferの内容をファイルストリームに書込む
							stream.Write(buffer, 0, size);
						}
					}
				}
			}
			catch (Exception ex)
			{
				throw new Exception("DownLoadエラー" + "\r\n" + ex.Message, ex);
			}
		}
	}
}

/*
 * Holds process-wide settings as static properties with private backing fields, along with
 * constant registry paths, value names, file names and service endpoints. Other classes read and
 * write it directly, for example the URL builders read userid and AutoRunReg reads the Run key
 * path. A value set anywhere is therefore seen everywhere, with no locking and no persistence in
 * this class. Most string setters turn null into an empty string, but a getter still returns null
 * for a field that was never assigned and has no initializer.
 */
namespace PelbeZo
{
	/// <summary>
	/// 設定・定義クラスです。
	/// </summary>
	public class Config
	{
		//操作保存用(環境フォルダ)
		public static string testdir
		{
			// Inserted between the portal base and the file name in VERURL, DLURL and
			// DELDATA_FILE, so a non-empty value needs a trailing slash. Because C# string
			// concatenation treats null as empty, those URLs stay well-formed before this is
			// assigned.
			get
			{
				return _testdir;
			}
			set
			{
				if (value == null)
				{
					Config._testdir = "";
					return;
				}
				Config._testdir = value;
			}
		}

		//操作保存用(環境フォルダ)
		public static string usesoft
		{
			get
			{
				return _usesoft;
			}
			set
			{
				if (value == null)
				{
					Config._usesoft = "";
					return;
				}
				Config._usesoft = value;
			}
		}

		//保存先指定用
		public static int installtargettype
		{
			// Defaults to 1 through its field initializer, and the setter does no range check.
			get
			{
				return Config._installtargettype;
			}
			set
			{
				Config._installtargettype = value;
			}
		}

		public static string installtargetAddress
		{
			get
			{
				// Its field starts as an empty string, so this never returns null, unlike most of
				// the string settings.
				return Config._installtargetAddress;
			}
			set
			{
				if (value == null)
				{
					Config._installtargetAddress = "";
					return;
				}
				Config._installtargetAddress = value;
			}
		}

 		//保存済みプランBU(未保存プランがあった場合のみ確認画面を表示に変更するから、残すことにする)
		public static bool plnbackup
		{
			get
			{
				return _plnbackup;
			}
			set
			{
				_plnbackup = value;
			}
		}

		//テクスチャの全更新フラグ
		public static bool alltexture
		{
			get
			{
				return _alltexture;
			}
			set
			{
				_alltexture = value;
			}
		}

		//Basic認証用ユーザーID
		public static string userid
		{
			// Every AnalyticsURL_Create builder reads this and substitutes a fixed source value
			// when it is null or empty.
			get
			{
				return _userid;
			}
			set
			{
				if (value == null)
				{
					Config._userid = "";
					return;
				}
				Config._userid = value;
			}
		}

		//Basic認証用ユーザーパスワード
		public static string userpw
		{
			get
			{
				return _userpw;
			}
			set
			{
				if (value == null)
				{
					Config._userpw = "";
					return;
				}
				Config._userpw = value;
			}
		}

		//プロテクトキー
		public static string protectkeyno
		{
			get
			{
				return _protectkeyno;
			}
			set
			{
				if (value == null)
				{
					Config._protectkeyno = "";
					return;
				}
				Config._protectkeyno = value;
			}
		}

		//通信タイプ（ダイレクト接続：1、プロキシ：2、IEと同じ：3）
		public static int connecttype
		{
			// The backing field starts at 0, which matches none of the three listed connection
			// types until a value is assigned.
			get
			{
				return _connecttype;
			}
			set
			{
				_connecttype = value;
			}
		}

		//Proxyアドレス
		public static string padress
		{
			get
			{
				return _padress;
			}
			set
			{
				if (value == null)
				{
					Config._padress = "";
					return;
				}
				Config._padress = value;
			}
		}

		//Proxyportアドレス
		public static string pport
		{
			get
			{
				// The port is kept as text, and nothing here checks that it is numeric.
				return _pport;
			}
			set
			{
				if (value == null)
				{
					Config._pport = "";
					return;
				}
				Config._pport = value;
			}
		}

		//Proxy認証用ユーザーID
		public static string pusername
		{
			get
			{
				return _pusername;
			}
			set
			{
				if (value == null)
				{
					Config._pusername = "";
					return;
				}
				Config._pusername = value;
			}
		}

		//Proxy認証用ユーザーパスワード
		public static string ppassword
		{
			get
			{
				return _ppassword;
			}
			set
			{
				if (value == null)
				{
					Config._ppassword = "";
					return;
				}
				Config._ppassword = value;
			}
		}

		//プロキシ認証の要否フラグ（要：true）
		public static bool preq
		{
			get
			{
				return _preq;
			}
			set
			{
				_preq = value;
			}
		}

		//最終アップデート日時（ベースインストーラー時）
		public static string lastupdate
		{
			get
			{
				// Initialized to an empty string, so this reads as empty rather than null before
				// the first assignment.
				return _lastupdate;
			}
			set
			{
				if (value == null)
				{
					Config._lastupdate = "";
					return;
				}
				Config._lastupdate = value;
			}
		}

		//認証成功フラグ（成功：true）
		public static bool auth
		{
			get
			{
				return _auth;
			}
			set
			{
				_auth = value;
			}
		}

		//認証成功フラグ（SystemPlan用 成功：true）
		public static bool zenlalor_auth
		{
			get
			{
				return _zenlalor_auth;
			}
			set
			{
				_zenlalor_auth = value;
			}
		}

		//サイバーサポート利用契約終了日
		public static string zenlalor_endDate
		{
			get
			{
				// Unlike the string setters above, this one stores null as given, and so do
				// companyname, support_endDate, newsclick_lastDatetime and gp_shopid.
				return _zenlalor_endDate;
			}
			set
			{
				_zenlalor_endDate = value;
			}
		}

		//PRUNフラグ
		public static bool pcrun
		{
			get
			{
				return _pcrun;
			}
			set
			{
				_pcrun = value;
			}
		}

		//認証リセットフラグ
		public static bool authReset
		{
			get
			{
				return _authReset;
			}
			set
			{
				_authReset = value;
			}
		}

		// 会社名
		public static string companyname
		{
			get
			{
				return _companyname;
			}
			set
			{
				_companyname = value;
			}
		}

		// サポート期限
		public static string support_endDate
		{
			get
			{
				return _support_endDate;
			}
			set
			{
				_support_endDate = value;
			}
		}

		//ユーザー所有品（BELRETO）
		public static bool user_productBELRETO
		{
			get
			{
				return _user_productBELRETO;
			}
			set
			{
				_user_productBELRETO = value;
			}
		}

		//ユーザー所有品（ARCHICAD）
		public static bool user_productARCHICAD
		{
			get
			{
				return _user_productARCHICAD;
			}
			set
			{
				_user_productARCHICAD = value;
			}
		}

		// 最終News閲覧時間
		public static string newsclick_lastDatetime
		{
			get
			{
				return _newsclick_lastDatetime;
			}
			set
			{
				_newsclick_lastDatetime = value;
			}
		}

		// 最終News閲覧時間のレジストリ格納key名
		public static string NEWSCLICK_LASTDATETIME
		{
			get
			{
				// Only the registry value name is fixed here; newsclick_lastDatetime holds the
				// data stored under that name.
				return "NewsClickLastDatetime";
			}
		}

		//データベースサーバーショップID
		public static string gp_shopid
		{
			get
			{
				return _gp_shopid;
			}
			set
			{
				_gp_shopid = value;
			}
		}

		//NORMELOR GMチェック正常フラグ
		public static bool rikgmchk
		{
			get
			{
				return _rikgmchk;
			}
			set
			{
				_rikgmchk = value;
			}
		}

		// 通信エラー時の標準メッセージ
		public static string CONNECTED_ERROR_MSG
		{
			get
			{
				// The text uses CRLF pairs so it displays as separate paragraphs and indented
				// follow-on lines.
				return "インターネットに接続できませんでした。\r\n\r\n" 
					 + "・インターネットに接続されていることをご確認下さい。" + "\r\n\r\n"
					 + "・プロキシをご使用されている場合は、本システムの[システム設定]-[インターネット接続の設定]にて設定をご確認下さい。" + "\r\n"
					 + "  プロキシの設定情報については、御社システム管理者にお問い合わせ下さい。" + "\r\n\r\n"
					 + "・セキュリティソフトまたはファイアーウォールによって接続を遮断されている場合、" + "\r\n"
					 + "  本システムの通信を許可するように、セキュリティソフトまたはファイアーウォールの設定を行って下さい。" + "\r\n"
					 + "  設定方法については、セキュリティソフトまたはファイアーウォールのマニュアルをご参照下さい。";
			}
		}

		public static string RCSHELLREGKEY
		{
			// These are relative subkey paths. The default value of a shell\open\command key is
			// the launch command line, the kind of text RegGetValue.GetValue trims down to an
			// executable path.
			get
			{
				return Config._rcshellregkey;
			}
		}

		public static string RC10SHELLREGKEY
		{
			get
			{
				return Config._rc10shellregkey;
			}
		}

		public static string MNGREGKEY
		{
			get
			{
				return Config._mngregkey;
			}
		}

		public static string RPREGKEY
		{
			// Under App Paths, the key's default value holds the full path of the named
			// executable.
			get
			{
				return Config._rpregkey;
			}
		}

		public static string RPEXENAME
		{
			get
			{
				// Starts with a backslash so it can be appended to an install folder that has no
				// trailing separator.
				return Config._rpexename;
			}
		}

		public static string SOFTPNAME(int index)
		{
			// index must be from 0 to PnameCount() - 1, with seven entries; any other value throws
			// IndexOutOfRangeException.
			return Config._softpname[index];
		}

		public int PnameCount()
		{
			// This is an instance method over the static array, so a Config object must be created
			// to get the count.
			return Config._softpname.Length;
		}

		// 最新バージョン情報ファイル名
		public static string VERFILE
		{
			get
			{
				// VERFILE and DLFILE repeat the file names at the end of VERURL and DLURL, so a
				// rename must change both places.
				return "ver.txt";
			}
		}

		// 最新バージョン情報URL
		public static string VERURL
		{
			get
			{
				return "http://www.member-portal.example/pelbezo/" + Config._testdir + "ver.txt";
			}
		}

		// ダウンロード保存用ディレクトリ
		public static string DLDIR
		{
			get
			{
				// These are bare relative folder names with no path separators.
				return "DL";
			}
		}

		//バージョンアップファイルURL
		public static string DLURL
		{
			get
			{
				return "http://www.member-portal.example/pelbezo/" + Config._testdir + "PelbeZo.zip";
			}
		}

		//バージョンアップファイル名
		public static string DLFILE
		{
			get
			{
				return "PelbeZo.zip";
			}
		}

		//アップデートシステム実行ファイル名
		public static string UPDATESYSNAME
		{
			get
			{
				return "Update.exe";
			}
		}

		// バージョンファイル解凍用ディレクトリ
		public static string TMPDIR
		{
			get
			{
				return "tmp";
			}
		}

		// データベースバージョンアップファイル解凍用ディレクトリ
		public static string DLDATADIR
		{
			get
			{
				return "DLDATA";
			}
		}

		// Proxy認証用ユーザーID
		public static string BASIC_USERNAME
		{
			get
			{
				return "<BASIC_USERNAME>";
			}
		}

		//Proxy認証用ユーザーPW
		public static string BASIC_PW
		{
			get
			{
				return "<BASIC_PASSWORD>";
			}
		}

		//削除ファイル定義一覧URL
		public static string DELDATA_FILE
		{
			get
			{
				return "http://www.member-portal.example/pelbezo/" + Config._testdir + "update_del.csv";
			}
		}

		//サイバーサポートダウンロードページURL
		public static string SUPPORT_DLURL
		{
			get
			{
				return "https://www.member-portal.example/my/login";
			}
		}

		// 認証ページURL（Basic認証）
		public static string HAPI_BASICURL
		{
			get
			{
				return "https://www.member-portal.example/my/api/v2/auth/basic.xml?contract=premiumSupport";
			}
		}

		// 認証ページURL（Basic認証 旧システムログイン用）
		public static string HAPI_OLDBASICURL
		{
			get
			{
				return "https://www.member-portal.example/my/api/auth/basic.xml";
			}
		}

		//サイバーサポート用（SYSTEMPLAN，サイバー）認証ページURL
		public static string HAPI_ZENLALORURL
		{
			get
			{
				return "https://www.member-portal.example/my/api/v2/auth/basic.xml?contract=systemPlan";
			}
		}

		//サイバーサポート用認証PW
		public static string HAPI_SYSPLAPW
		{
			get
			{
				return "<ZENLALOR_PASSWORD>";
			}
		}

		// 認証ページURL（システムプランRC21）
		public static string HAPI_PRDCTSHSTRYURL
		{
			get
			{
				return "https://www.member-portal.example/my/api/v2/products.xml?contract=premiumSupport";
			}
		}

		// 講習履歴URL（講習の購入と受講）
		public static string HAPI_KOUSYUHSTRYURL
		{
			get
			{
				return "https://www.member-portal.example/my/api/v2/kousyu.xml?contract=premiumSupport";
			}
		}

		//ニュースフィードURL（BELRETO）
		public static string RSSURL_BELRETO
		{
			get
			{
				return "http://www.member-portal.example/rss/belreto.xml";
			}
		}

		//ニュースフィードURL（教育）
		public static string RSSURL_EDUCATION
		{
			get
			{
				return "http://www.member-portal.example/rss/education.xml";
			}
		}

		//ニュースフィードURL（その他）
		public static string RSSURL_OTHER
		{
			get
			{
				return "http://www.member-portal.example/rss/other.xml";
			}
		}

		//ニュースフィードURL（植栽）
		public static string RSSURL_SYOKUSAI
		{
			get
			{
				return "http://www.member-portal.example/rss/syokusai.xml";
			}
		}

		//ニュースフィードURL（EX-PLAT）
		public static string RSSURL_EXPLAT
		{
			get
			{
				return "http://www.member-portal.example/rss/explat.xml";
			}
		}

		//ニュースフィードURL（講習・セミナー）
		public static string RSSURL_SEMINAR
		{
			get
			{
				return "http://www.member-portal.example/rss/seminar.xml";
			}
		}

		//サイバーサポートダウンロードページURL（Update オリジナル）
		public static string HAPI_UPDATEURL
		{
			get
			{
				// Ends with an open "product=" parameter, so a product value must be appended to
				// form a complete query, and HAPI_DELETEURL works the same way.
				return "https://www.member-portal.example/my/api/updates.xml?product=";
			}
		}

		//削除ファイル定義URL(Update オリジナル)
		public static string HAPI_DELETEURL
		{
			get
			{
				return "https://www.member-portal.example/my/api/deletes.xml?product=";
			}
		}

		//サイバーサポートお問い合わせページURL
		public static string SUPPORT_INQUIRYURL
		{
			get
			{
				return "https://www.member-portal.example/my/inquiry/";
			}
		}

		//事前応募一覧URL
		public static string REQUEST_LISTURL
		{
			get
			{
				return "http://www.maker-home.example/requestbox/";
			}
		}

		//SystemPlanページ
		public static string SYSTEMPLAN_URL
		{
			get
			{
				return "http://www.maker-home.example/products/belreto/support.html";
			}
		}

		//マテリアル様式登録依頼
		public static string MATERIALREQUEST_URL
		{
			get
			{
				return "https://forms-portal.example/form/material-request/choice/";
			}
		}

		//お問い合わせ
		public static string INQUIRY_URL
		{
			get
			{
				return "https://forms-portal.example/form/inquiry/input/";
			}
		}

		//RIKCADバージョンチェッカー情報txtファイル
		public static string RCNEWVERCHKTXT_URL
		{
			get
			{
				return "http://files.cad-host.example/rikcadsystem/BELRETO10NewVer-Date.txt";
			}
		}

		//RIKCADバージョンチェッカー情報txtファイル
		public static string RCNEWVERCHKTXT_NAME
		{
			get
			{
				return "BELRETO10NewVer-Date.txt";
			}
		}

		//RIKCADバージョンチェッカー新バージョン用zipファイル
		public static string RCNEWVERZIP_URL
		{
			get
			{
				return "http://files.cad-host.example/rikcadsystem/BELRETO10JPN-Update.exe";
			}
		}

		//サンプル施工例一覧（1行に1件、施工例フォルダのURL。画像は image/work01_n.jpg）
		public static string SAMPLEWORK_LISTURL
		{
			get
			{
				return "http://files.cad-host.example/works/sample/worklist.txt";
			}
		}

		//在庫実積バラバラ用フォルダ用ユーザー
		public static string USEDOBJ_USER
		{
			get
			{
				return "used-obj";
			}
		}

		//在庫実積バラバラ用フォルダ用パスワード
		public static string USEDOBJ_PW
		{
			get
			{
				return "<USEDOBJ_PASSWORD>";
			}
		}

		//在庫実積ViewSTYLE用フォルダ用ユーザー
		public static string USEDVIEWSTYLE_USER
		{
			get
			{
				return "used-vs";
			}
		}

		//在庫実積ViewSTYLE用フォルダ用パスワード
		public static string USEDVIEWSTYLE_PW
		{
			get
			{
				return "<USEDVIEWSTYLE_PASSWORD>";
			}
		}

		// スタートアップ保存REGキー
		public static string AUTORUNREGKEY
		{
			get
			{
				// AutoRunReg opens this path under HKEY_CURRENT_USER and uses RIKSYS_AUTORUN as
				// the value name.
				return @"SOFTWARE\Microsoft\Windows\CurrentVersion\Run";
			}
		}


		// スタートアップキー名
		public static string RIKSYS_AUTORUN
		{
			get
			{
				return "PelbeZo";
			}
		}

		// スタートアップされているかのレジストリキー名
		public static string SYSAUTO_REGKEY
		{

			get
			{
				// These are paths relative to a registry hive; the hive is chosen where they are
				// opened.
				return @"Software\NORMELOR\NormelorUpdateSys";
			}
		}


		// レジストリ格納キー
		public static string SYSREGKEY
		{
			get
			{
				return @"Software\NORMELOR\PelbeZo";
			}
		}

		// ユーザーレジストリ格納キー
		public static string USERREGKEY
		{
			get
			{
				return @"Software\NORMELOR\RIKuser";
			}
		}


		// 通信タイプのレジストリ格納key名
		public static string P_CONNECTTYPE
		{
			get
			{
				// These are value names rather than key paths, each matching a setting above, for
				// example P_PORT with pport and P_CONNECTTYPE with connecttype.
				return "ConnectType";
			}
		}

		// Proxyアドレスのレジストリ格納key名
		public static string P_ADDRESS
		{
			get
			{
				return "Address";
			}
		}

		// Proxyportアドレスのレジストリ格納key名
		public static string P_PORT
		{
			get
			{
				return "Port";
			}
		}

		// ProxyRequestのレジストリ格納key名
		public static string P_REQUEST
		{
			get
			{
				return "Request";
			}
		}

		// Proxyユーザー名のレジストリ格納key名
		public static string P_USERNAME
		{
			get
			{
				return "username";
			}
		}

		// Proxyパスワードのレジストリ格納key名
		public static string P_PASSWORD
		{
			get
			{
				return "password";
			}
		}

		// 使用ソフトのレジストリ格納key名
		public static string S_USESOFT
		{
			get
			{
				return "UseSoft";
			}
		}

		// 保存先指定タイプのレジストリ格納key名
		public static string S_INSTTAGTTYPE
		{
			get
			{
				return "InstallTargetType";
			}
		}

		// 保存先アドレスのレジストリ格納key名
		public static string S_INSTTAGTADDRESS
		{
			get
			{
				return "InstallTargetAddress";
			}
		}

		// 保存済みプランBUのレジストリ格納key名
		public static string S_PLNBACKUP
		{
			get
			{
				return "PlnBackup";
			}
		}

		// テクスチャの全更新フラグのレジストリ格納key名
		public static string S_ALLTEXTURE
		{
			get
			{
				return "AllTexture";
			}
		}


		// ユーザーIDのレジストリ格納key名
		public static string U_USERID
		{
			get
			{
				return "UserID";
			}
		}

		// ユーザーパスワードのレジストリ格納key名
		public static string U_USERPW
		{
			get
			{
				return "UserPW";
			}
		}

		// プロテクトキーのレジストリ格納key名
		public static string S_PROTECTKEYNO
		{
			get
			{
				return "protectKeyNo";
			}
		}


		// 設定のレジストリ格納key名
		public static string LAST_UPDATE
		{
			get
			{
				return "LastUpdate";
			}
		}

		// 前回起動時のレジストリ格納key名
		public static string PC_RUN
		{
			get
			{
				return "PcRUN";
			}
		}

		// データベースサーバーショップIDのレジストリ格納key名
		public static string GP_SHOPID
		{
			get
			{
				return "GpShopID";
			}
		}
		// NORMELOR GMチェック正常フラグのレジストリ格納key名
		public static string NORMELOR_GMCHK
		{
			get
			{
				return "RIKCADGMchk";
			}
		}

		/// <summary>
		/// Only _usesoft, _installtargettype, _installtargetAddress and _lastupdate have
		/// initializers; the other fields start as null, false or 0. usesoft starts empty, as its
		/// setter keeps it, so it reads as a string even when the settings could not be loaded.
		/// </summary>
		private static string _testdir;
		private static string _usesoft = "";
		private static int _installtargettype = 1;
		private static string _installtargetAddress = "";
		private static bool _plnbackup;
		private static bool _alltexture;
		private static string _userid;
		private static string _userpw;
		private static string _protectkeyno;
		private static int _connecttype;
		private static string _padress;
		private static string _pport;
		private static string _pusername;
		private static string _ppassword;
		private static bool _preq;
		private static string _lastupdate = "";
		private static bool _auth;
		private static bool _zenlalor_auth;
		private static string _zenlalor_endDate;
		private static bool _pcrun;
		private static bool _authReset;
		private static string _companyname;
		private static string _support_endDate;
		private static bool _user_productBELRETO;
		private static bool _user_productARCHICAD;
		private static string _newsclick_lastDatetime;
		private static string _gp_shopid;
		private static bool _rikgmchk;
		/// <summary>
		/// These use regular literals with doubled backslashes, while the properties above use
		/// verbatim @ strings; both forms produce single backslashes.
		/// </summary>
		private static string _rcshellregkey = "shell\\open\\command";
		private static string _rc10shellregkey = "DefaultIcon";
		private static string _mngregkey = "SOFTWARE\\NORMELOR\\RIK物件管理システム";
		private static string _rpregkey = "SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\App Paths\\PRESEN_R.EXE";
		private static string _rpexename = "\\Program\\PRESEN_R.EXE";
		/// <summary>
		/// The order of entries fixes each index used by SOFTPNAME, so inserting an entry shifts
		/// every later index.
		/// </summary>
		private static string[] _softpname = new string[]
		{
			"BELRETO",
			"BELRETO21",
			"BELRETO LT",
			"expot",
			"ViewSTYLE",
			"NormelorFileManager",
			"ArchiCAD"
		};
  }
}

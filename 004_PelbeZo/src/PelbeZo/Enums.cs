/*
 * The values FormConfig stores in the registry and compares with Config: the proxy mode, the
 * install target type, the proxy authentication flag, and BrowsDialog's result.
 */
namespace PelbeZo
{
	// プロキシ設定
	public enum PROXYSET { DIRECT = 1, CUTO = 2, MANUAL = 3, INTERNET = 4 }

	// インストール先
	public enum INSTTAGTTYPE { AUTO = 1, MANUAL = 2 }

	// プロキシ認証
	public enum PROXYREQ { NO = 0, OK = 1 }

	// フォルダ選択の結果
	public enum BROWS { Cancel = 0, Select = 1 }
}

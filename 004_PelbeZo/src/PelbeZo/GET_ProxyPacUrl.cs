/*
 * Asks WinHTTP which proxy to use for a destination URL and returns that proxy string, or an empty
 * string when no lookup ran or it failed. GetProxyForUrlUsingPac opens a WinHTTP session and reads
 * the current user's IE proxy settings into the IEProxyConfig field. It builds autoproxy options
 * from those settings, and a non-empty PacUri from the caller overrides whatever the IE settings
 * chose. It calls WinHttpGetProxyForUrl only when some autoproxy source was selected, then closes
 * the session before returning. Each failing step is rethrown with a stage prefix in its message.
 */
using System;
using System.Windows.Forms;
using System.Runtime.InteropServices;

namespace PelbeZo
{
	class GET_ProxyPacUrl
	{
		// WinhttpGetProxyForUrl構造体のフィールド値
		public struct WINHTTP_AUTOPROXY_OPTIONS
		{
			/// <summary>
			/// Fields stay in the native structure's order, because default sequential layout
			/// marshals them in declaration order.
			/// </summary>
			public int dwFlags;
			public int dwAutoDetectFlags;
			[MarshalAs(UnmanagedType.LPWStr)]
			public string lpszAutoConfigUrl;
			public int lpvReserved;
			public int dwReserved;
			public bool fAutoLogonIfChallenged;
		}

		// WIN32API WinhttpGetProxyForUrl構造体
		public struct WINHTTP_PROXY_INFO
		{
			/// <summary>
			/// Output of the lookup; only lpszProxy is read, and it becomes the method's return
			/// value.
			/// </summary>
			public int dwAccessType;
			[MarshalAs(UnmanagedType.LPWStr)]
			public string lpszProxy;
			[MarshalAs(UnmanagedType.LPWStr)]
			public string lpszProxyBypass;
		}

		// WIN32API WinHttpGetIEProxyConfigForCurrentUser構造体
		private struct WINHTTP_CURRENT_USER_IE_PROXY_CONFIG
		{
			/// <summary>
			/// Marshalled as a 4-byte Win32 BOOL so the layout matches the native structure.
			/// </summary>
			[MarshalAs(UnmanagedType.Bool)]
			public bool fAutoDetect;
			[MarshalAs(UnmanagedType.LPWStr)]
			public string lpszAutoConfigUrl;
			[MarshalAs(UnmanagedType.LPWStr)]
			public string lpszProxy;
			[MarshalAs(UnmanagedType.LPWStr)]
			public string lpszProxyBypass;
		}

		[DllImport("winhttp.dll")]
		private static extern bool WinHttpGetProxyForUrl(
			IntPtr hSession,
			[MarshalAs(UnmanagedType.LPWStr)]
			string lpcwszUrl,
			ref WINHTTP_AUTOPROXY_OPTIONS autoproxyOptions,
			ref WINHTTP_PROXY_INFO proxyInfo);

		/// <summary>
		/// Returns a pointer-sized handle, or zero when the session cannot be opened, which the
		/// later check for zero relies on.
		/// </summary>
		[DllImport("winhttp.dll")]
		private static extern IntPtr WinHttpOpen(
			  string pwszUserAgent,
			  Int32 dwAccessType,
			  Int32 pwszProxyName,
			  Int32 pwszProxyBypass,
			  Int32 dwFlags);

		[DllImport("winhttp.dll")]
		private static extern bool WinHttpCloseHandle(
			  IntPtr hInternet);

		/// <summary>
		/// Declared as Int32 because the native function returns a BOOL, so any nonzero result
		/// means success.
		/// </summary>
		[DllImport("winhttp.dll")]
		private static extern Int32 WinHttpGetIEProxyConfigForCurrentUser(
		 ref WINHTTP_CURRENT_USER_IE_PROXY_CONFIG proxyConfig);


		private WINHTTP_CURRENT_USER_IE_PROXY_CONFIG IEProxyConfig;
		/// <summary>
		/// Flag values combine bitwise: DHCP | DNS_A gives 0x3, asking auto-detection to try both
		/// discovery methods.
		/// </summary>
		const Int32 WINHTTP_AUTOPROXY_AUTO_DETECT = 0x00000001;
		const Int32 WINHTTP_AUTOPROXY_CONFIG_URL = 0x00000002;
		const Int32 WINHTTP_AUTO_DETECT_TYPE_DHCP = 0x00000001;
		const Int32 WINHTTP_AUTO_DETECT_TYPE_DNS_A = 0x00000002;
		const string WINHTTP_NO_PROXY_NAME = null;
		const string WINHTTP_NO_PROXY_BYPASS = null;

		//アクセスタイプ
		public enum WINHTTP_Access_Type : int
		{
			WINHTTP_ACCESS_TYPE_DEFAULT_PROXY = 0,
			WINHTTP_ACCESS_TYPE_NO_PROXY = 1,
			WINHTTP_ACCESS_TYPE_NAMED_PROXY = 3
		}

		/// <summary>
		/// Set to true as soon as any proxy source is chosen, and it decides whether the native
		/// lookup runs at all.
		/// </summary>
		private bool fDoAutoProxy;

		public string GetProxyForUrlUsingPac(string DestinationUrl, string PacUri)
		{
			IntPtr sessionHandle = IntPtr.Zero;

			try
			{
				sessionHandle = WinHttpOpen("", (Int32)WINHTTP_Access_Type.WINHTTP_ACCESS_TYPE_DEFAULT_PROXY, 0, 0, 0);
			}
			catch(Exception ex)
			{
				throw new Exception("HTTPセッションオープンエラー:" + ex.Message, ex);
			}

			//IEのプロキシ設定を取得（pac指定の時は不要と思われる
			IEProxyConfig.fAutoDetect = false;
			// fAutoDetect is cleared first so that a failed call leaves it false rather than a
			// value left over from an earlier call on this instance.
			Int32 err = WinHttpGetIEProxyConfigForCurrentUser(ref IEProxyConfig);

			var autoProxyOptions = new WINHTTP_AUTOPROXY_OPTIONS();
			var proxyInfo = new WINHTTP_PROXY_INFO();

			//プロキシ設定を一応実施
			fDoAutoProxy = false;
			// A zero result means the IE settings could not be read, so they are ignored and only
			// PacUri can select a source.
			if (err > 0)
			{
				if (IEProxyConfig.fAutoDetect)
				{
					autoProxyOptions.dwFlags = WINHTTP_AUTOPROXY_AUTO_DETECT;
					autoProxyOptions.dwAutoDetectFlags = WINHTTP_AUTO_DETECT_TYPE_DHCP | WINHTTP_AUTO_DETECT_TYPE_DNS_A;
					fDoAutoProxy = true;
				}

				// Runs after the auto-detect branch and overwrites dwFlags, so a configured IE
				// script URL wins over auto-detection when both are set.
				if (!string.IsNullOrEmpty(IEProxyConfig.lpszAutoConfigUrl))
				{
					autoProxyOptions.dwFlags = WINHTTP_AUTOPROXY_CONFIG_URL;
					autoProxyOptions.lpszAutoConfigUrl = IEProxyConfig.lpszAutoConfigUrl;
					fDoAutoProxy = true;
				}
			}

			//pac指定
			if (!string.IsNullOrEmpty(PacUri))
			{
				// Checked last, so a PAC URI passed by the caller always replaces any source taken
				// from the IE settings.
				autoProxyOptions.dwFlags = WINHTTP_AUTOPROXY_CONFIG_URL;
				autoProxyOptions.lpszAutoConfigUrl = PacUri;
				fDoAutoProxy = true;
			}

			bool boolResult = false;

			try
			{
				// With no source chosen, boolResult stays false and the method returns an empty
				// string.
				if (fDoAutoProxy)
				{
					boolResult = WinHttpGetProxyForUrl(sessionHandle, DestinationUrl, ref autoProxyOptions, ref proxyInfo);
				}
			}
			catch (Exception ex)
			{
				throw new Exception("プロキシURLの取得エラー:" + ex.Message, ex);
			}

			if (sessionHandle != IntPtr.Zero)
			{
				try
				{
					WinHttpCloseHandle(sessionHandle);
				}
				catch (Exception ex)
				{
					throw new Exception("HTTPセッションクローズエラー:" + ex.Message, ex);
				}
			}
			// HTTP_Access treats the empty string as "use the system proxy instead".
			if (boolResult)
			{
				return proxyInfo.lpszProxy;
			}
			else
			{
				return "";
			}

		}
	}
}

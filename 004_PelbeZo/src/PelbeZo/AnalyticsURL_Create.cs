/*
 * Builds tracking links by adding UTM query parameters to a URL: the user ID from Config.userid, a
 * medium, and a content or campaign tag. The base is either a URL the caller passes or a fixed
 * analytics endpoint. Every builder uses a fixed source value when no user ID is set, so
 * utm_source is never empty. URL_ProcessStart passes the result of URL_Create to Process.Start,
 * which opens it in the system's default handler.
 */
using System;
using System.Diagnostics;

namespace PelbeZo
{
	internal class AnalyticsURL_Create
	{
		/// <summary>
		/// Any failure to launch is swallowed, so the caller gets no signal when nothing opened.
		/// </summary>
		public void URL_ProcessStart(string url, string panelname)
		{
			string text = this.URL_Create(url, panelname);
			try
			{
				Process.Start(text);
			}
			catch
			{
			}
		}

		public string URL_Create(string url, string panelname)
		{
			string text = url;
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			if (text.IndexOf("?") > 0)
			{
				text += "&";
			}
			else
			{
				text += "?";
			}
			// Values are concatenated without URL encoding, so the user ID and panelname must
			// already be query-safe text.
			text = text + "utm_source=" + text2 + "&";
			text += "utm_medium=link&";
			text = text + "utm_content=" + panelname + "&";
			return text + "utm_campaign=PelbeZo";
		}

		/// <summary>
		/// Unlike URL_Create, this always targets the fixed analytics endpoint and takes the medium
		/// from the caller as well as the content tag.
		/// </summary>
		public string RIKconURL_Create(string medium, string panelname)
		{
			string text = "http://www.maker-home.example/rikcon_analytics/";
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			return text + "?utm_source=" + text2 + "&" + "utm_medium=" + medium + "&" + "utm_content=" + panelname + "&" + "utm_campaign=PelbeZo";
		}

		/// <summary>
		/// Medium and campaign are fixed here, so only the user ID varies between calls.
		/// </summary>
		public string AutoUpReportURL_Create()
		{
			string text = "http://www.maker-home.example/rikcon_analytics/";
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			return text + "?utm_source=" + text2 + "&" + "utm_medium=update&" + "utm_campaign=RIKautoup";
		}

		/// <summary>
		/// This builder and the two after it differ only in their campaign tag; each takes the
		/// medium from the caller and sends no utm_content.
		/// </summary>
		public string MovieReportURL_Create(string medium)
		{
			string text = "http://www.maker-home.example/rikcon_analytics/";
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			return text + "?utm_source=" + text2 + "&" + "utm_medium=" + medium + "&" + "utm_campaign=MovieSeminar";
		}

		public string MvManualDataDLReportURL_Create(string medium)
		{
			string text = "http://www.maker-home.example/rikcon_analytics/";
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			return text + "?utm_source=" + text2 + "&" + "utm_medium=" + medium + "&" + "utm_campaign=MovieManualDL";
		}

		public string MvPracticeDataDLReportURL_Create(string medium)
		{
			string text = "http://www.maker-home.example/rikcon_analytics/";
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			return text + "?utm_source=" + text2 + "&" + "utm_medium=" + medium + "&" + "utm_campaign=MoviePracticeDL";
		}

		/// <summary>
		/// The two systemplan builders share a fixed medium and differ only in their campaign tag.
		/// </summary>
		public string SystemplanReportURL_Create()
		{
			string text = "http://www.maker-home.example/rikcon_analytics/";
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			return text + "?utm_source=" + text2 + "&" + "utm_medium=systemplan&" + "utm_campaign=RIKCADSYSdownload";
		}

		public string SystemplanReportURLRC10_Create()
		{
			string text = "http://www.maker-home.example/rikcon_analytics/";
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			return text + "?utm_source=" + text2 + "&" + "utm_medium=systemplan&" + "utm_campaign=BELRETO10UpdateSYSdownload";
		}

		/// <summary>
		/// The medium is fixed to download, and the campaign tag marks this link apart from the
		/// systemplan ones.
		/// </summary>
		public string PCbookPDF_DL_URL_Create()
		{
			string text = "http://www.maker-home.example/rikcon_analytics/";
			string text2 = Config.userid;
			if (string.IsNullOrEmpty(text2))
			{
				text2 = "no00000000";
			}
			return text + "?utm_source=" + text2 + "&" + "utm_medium=download&" + "utm_campaign=PCbook-PDF";
		}
	}
}

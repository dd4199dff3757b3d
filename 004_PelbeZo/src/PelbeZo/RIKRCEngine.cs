/*
 * Defines the run context exchanged with the engine service, which carries only an integer file
 * handle, and a static helper that packs a given handle into a new context.
 */
using System.Linq;				// 拡張メソッドを利用するために必要
using System.Collections;		// Arraylistを使用する為
using System.Windows.Forms;
using System.Runtime.Serialization;			// DataContract使用に必要
using System.IO;					// File読込用

namespace PelbeZo {
	public class RIKRCEngine {
		[DataContract]
		public class ClsRCRunContext {
			[DataMember]
			public int FileHandle = 0;

			/// <summary>
			/// Design.Dataを0クリアする
			/// </summary>
			public ClsRCRunContext() {
				FileHandle = 0;
			}
		}

		/// <summary>
		/// RIKCAD起動時のデータをサーバーへ Referrence.cs使用を定義する
		/// 
		///　WCF_RCENGINEは行データに合わせて作成する ClsRCRunContext固定ではない
		/// </summary>
		public static bool GetRunContext(int fh)
		{
			var ua = new ClsRCRunContext();

			// The handle is copied as given, with no range check, so zero or negative values pass
			// through unchanged.
			ua.FileHandle = fh;

			ClsWCFRCEngine	cs = new ClsWCFRCEngine();
			return true;
		}
	}
}

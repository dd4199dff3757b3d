/*
 * Declares a WCF service contract for the engine and a client class that implements the same
 * interface by forwarding each call to the generated WCF_RCENGINE.IComWorkSpaceClient proxy. Every
 * operation uses XmlSerializer formatting and declares RIKWCFRCFaultException as its fault. Each
 * client method creates its own proxy inside a using block, so calls share no channel state and
 * need no set order. The proxy is disposed once the reply returns or the call throws. The run
 * context goes out and comes back as RIKRCEngine.ClsRCRunContext.
 */
using System.ServiceModel;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace PelbeZo {
	// ************************************************************************************************
	//    RC11 WCF通信
	// ************************************************************************************************
	public class RIKRCEngineWCF {
		/// <summary>
		/// WCF DataContractSerializer 可能 XMLで転送する場合は [XmlSerializerFormat] を有効とします
		/// 有効にする場合	ClientTestでは
		///				factory.Endpoints[0].Behaviors.Add(new XmlSerializerFormatBehavior()); 
		///					を有効に記述します
		///				Service1でも IComWorkSpace でも同様の記述が必要です
		///							[OperationContract]
		///							[FaultContract(typeof(RIKWCFRCFaultException))]
		///							[XmlSerializerFormat]
		///					</summary>
		/// <param name="ua"></param>
		/// 


		[ServiceContract]
		public interface IComWorkSpace {
			/// <summary>
			/// With XmlSerializerFormat, the context is written as XML from its public members, so
			/// FileHandle travels whether or not DataContract attributes are honoured.
			/// </summary>
			[OperationContract]
			[FaultContract(typeof(RIKWCFRCFaultException))]
			[XmlSerializerFormat]
            RIKRCEngine.ClsRCRunContext SendRunContext(RIKRCEngine.ClsRCRunContext ua);
			/// <summary>
			/// Takes no input and returns whatever run context the service hands back.
			/// </summary>
			[OperationContract]
			[FaultContract(typeof(RIKWCFRCFaultException))]
			[XmlSerializerFormat]
            RIKRCEngine.ClsRCRunContext GetWorkSpace();
			/// <summary>
			/// The int result is passed straight to the caller and is not interpreted on this side.
			/// </summary>
			[OperationContract]
			[FaultContract(typeof(RIKWCFRCFaultException))]
			[XmlSerializerFormat]
			int EndWorkSpace();

			[OperationContract]
			[FaultContract(typeof(RIKWCFRCFaultException))]
			[XmlSerializerFormat]
			string GetTest();


		}
	}
    /// <summary>
    /// WCF Call Class
    /// Webサービスを使用の転送を目的とする
    /// 
    /// WebService
    /// ServiceReference追加
    /// Namespace:WCF_RCENGINE
    /// </summary>
    public class ClsWCFRCEngine : PelbeZo.RIKRCEngineWCF.IComWorkSpace
    {
        /// <summary>
        /// FileHandle番号をServerンへ
        /// Name:WCF_RCENGINE
        /// </summary>
        /// <param name="ua"></param>
        /// <returns></returns>
        public RIKRCEngine.ClsRCRunContext SendRunContext(RIKRCEngine.ClsRCRunContext ua)
        {
            // The parameterless proxy constructor takes its binding and address from the
            // application configuration for this contract.
            using (WCF_RCENGINE.IComWorkSpaceClient client = new WCF_RCENGINE.IComWorkSpaceClient())
            {
                // データ転送
                RIKRCEngine.ClsRCRunContext ret = client.SendRunContext(ua);

                // Returning inside the using block still disposes the proxy, but only after the
                // reply has been read into ret.
                return ret;
            }
        }
        /// <summary>
        /// データGetTest
        /// Name:WCF_RCENGINE
        /// </summary>
        /// <returns></returns>
        public RIKRCEngine.ClsRCRunContext GetWorkSpace()
        {
            using (WCF_RCENGINE.IComWorkSpaceClient client = new WCF_RCENGINE.IComWorkSpaceClient())
            {
                // データ転送
                return client.GetWorkSpace();
            }
        }
        /// <summary>
        /// データ終了とする
        /// Name:WCF_RCENGINE
        /// </summary>
        public int EndWorkSpace()
        {
            // A new proxy is created here too, so ending the workspace does not reuse the channel
            // from an earlier call.
            using (WCF_RCENGINE.IComWorkSpaceClient client = new WCF_RCENGINE.IComWorkSpaceClient())
            {
                // データ転送
                return client.EndWorkSpace();
            }
        }
        /// <summary>
        /// データGetTest
        /// Name:WCF_RCENGINE
        /// </summary>
        /// <returns></returns>
        public string GetTest()
        {
            using (WCF_RCENGINE.IComWorkSpaceClient client = new WCF_RCENGINE.IComWorkSpaceClient())
            {
                // データ転送
                return client.GetTest();
            }
        }

    }
}

using JalteTia.IndexServer;
using JalteTia.IndexServerFW.Content;
using JalteTia.IndexServerFW.MasterData;

namespace JalteTia.IndexServerFW {
	/// <summary>
	/// Framework connection over an inner connection: same login and Ix, plus the master-data and
	/// content interfaces.
	/// </summary>
	public class FWConnection : IXConnection {

		protected FWContentInterface contentInterfaceVal;
		protected FWMasterDataInterface masterDataVal;

		public FWConnection(IXConnection innerConn) : base(innerConn) {
			masterDataVal = new FWMasterDataInterface(this);
		}

		/// <summary>
		/// The archive name fixed for this connection; null when the connection fixes none.
		/// </summary>
		public virtual string ArcName {
			get { return null; }
		}

		public FWMasterDataInterface MasterData {
			get { return masterDataVal; }
		}

		public FWContentInterface Content {
			get {
				if (contentInterfaceVal == null) {
					contentInterfaceVal = new FWContentInterface();
					contentInterfaceVal.Init(this, ArcName, ConnProperties);
				}
				return contentInterfaceVal;
			}
		}
	}
}

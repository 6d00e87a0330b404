namespace JalteTia.IndexServerFW.MasterData {
	/// <summary>
	/// Entry to the master data of a connection: colours, keyword lists, counters, mask names.
	/// </summary>
	public class FWMasterDataInterface {
		protected FWConnection connVal;
		protected FWMasterDataClassFactory classFactoryVal;

		public FWMasterDataInterface(FWConnection conn) {
			this.connVal = conn;
			this.classFactoryVal = new FWMasterDataClassFactory(this);
		}

		public FWConnection Conn {
			get { return connVal; }
		}

		public FWMasterDataClassFactory ClassFactory {
			get { return classFactoryVal; }
		}
	}
}

namespace JalteTia.IndexServerFW.MasterData {
	/// <summary>Base of the master-data objects, holding their interface.</summary>
	public class FWMasterDataBase {
		protected FWMasterDataInterface ifc;

		public FWMasterDataBase(FWMasterDataInterface ifc) {
			this.ifc = ifc;
		}

		public FWConnection Conn {
			get { return ifc.Conn; }
		}
	}
}

using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.MasterData {
	/// <summary>Creates the master-data objects; a subclass may return its own kinds.</summary>
	public class FWMasterDataClassFactory {
		protected FWMasterDataInterface ifc;

		public FWMasterDataClassFactory(FWMasterDataInterface ifc) {
			this.ifc = ifc;
		}

		public virtual FWColor NewFWColor(ColorData core) {
			return new FWColor(ifc, core);
		}

		public virtual FWKeyword NewFWKeyword(Keyword core, FWKeyword parent) {
			return new FWKeyword(ifc, core, parent);
		}

		/// <summary>Checks the keyword list out from the server; null or "" makes a new list.</summary>
		public virtual FWKeywordList NewFWKeywordList(string keywordListId) {
			return new FWKeywordList(ifc, keywordListId);
		}
	}
}

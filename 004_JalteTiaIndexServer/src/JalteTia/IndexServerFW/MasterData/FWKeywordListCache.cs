/*
 * Caches FWKeywordList objects by keyword list id. On a miss, TryGetValue builds the list through
 * the class factory and stores it, so callers always get a non-null list.
 */
using JalteTia.IndexServer;
using JalteTia.IndexServerFW.Utils;

namespace JalteTia.IndexServerFW.MasterData {

	public class FWKeywordListCache : ItemCache<FWKeywordList> {

		protected FWMasterDataInterface ifc;

		public FWKeywordListCache(FWMasterDataInterface ifc, int lifetimeSeconds)
			: base(ifc.Conn.Ix, lifetimeSeconds) {
			this.ifc = ifc;
		}

		public FWConnection Conn {
			get {
				return ifc.Conn;
			}
		}

		public FWMasterDataClassFactory ClassFactory {
			get {
				return this.ifc.ClassFactory;
			}
		}

		public override FWKeywordList TryGetValue(string key) {
			FWKeywordList value = base.TryGetValue(key);
			// A null result from the base lookup counts as a miss, and the list is created and
			// stored while the writer lock is held.
			if (value == null) {
				base.rwl.AcquireWriterLock(-1);
				try {
					this[key] = value = this.ClassFactory.NewFWKeywordList(key);
				} finally {
					base.rwl.ReleaseWriterLock();
				}
			}
			return value;
		}

	}
}

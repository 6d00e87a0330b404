/*
 * Caches CounterInfo objects by counter name in an ItemCache. ReadAll loads every counter in one
 * server call and then stores each one with a lifetimeTicks expiry.
 */
using JalteTia.IndexServer;
using JalteTia.IndexServerFW.Utils;

namespace JalteTia.IndexServerFW.MasterData {

	public class FWCounterInfoCache : ItemCache<CounterInfo> {

		protected FWMasterDataInterface ifc;

		public FWCounterInfoCache(FWMasterDataInterface ifc, int lifetimeSeconds)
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

		protected override void ReadAll() {
			CounterInfo[] cis = this.Conn.Ix.checkoutCounters(null, false, LockC.NO);
			// The server call happens before the writer lock is taken, so readers are not blocked
			// during the round trip. A timeout of -1 waits without limit.
			rwl.AcquireWriterLock(-1);
			try {
				foreach (CounterInfo ci in cis) {
					ItemObj<CounterInfo> item = new ItemObj<CounterInfo>(ci, lifetimeTicks);
					this.ProtectedPutUnsync(ci.name, item);
				}
			} finally {
				rwl.ReleaseWriterLock();
			}
		}

	}
}

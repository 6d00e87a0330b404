/*
 * Builds the content wrappers of one FWContentInterface and hands that interface to each;
 * FWDocument asks it for versions, and NewClassFactory can supply a subclass whose overrides
 * return other kinds.
 */
using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.Content {
	/// <summary>Creates the content objects; a subclass may return its own kinds.</summary>
	public class FWContentClassFactory {
		protected FWContentInterface ifc;

		public FWContentClassFactory(FWContentInterface ifc) {
			this.ifc = ifc;
		}

		public virtual FWDocVersion NewDocVersion(DocVersion dv, FWSord sord, FWDocVersionType type) {
			return new FWDocVersion(ifc, dv, sord, type);
		}

		public virtual FWDocument NewDocument(Sord sord) {
			return new FWDocument(ifc, sord);
		}

		public virtual FWDownloadManager NewDownloadManager(string workDir, int lifetimeSeconds) {
			return new FWDownloadManager(ifc, workDir, lifetimeSeconds);
		}
	}
}

using JalteTia.IndexServerFW.Content;

namespace JalteTia.IndexServerFS.Content {
	/// <summary>Download manager of an FS connection; the versions copy their files from the file system.</summary>
	public class FSDownloadManager : FWDownloadManager {
		public FSDownloadManager(FSContentInterface ifc, string workDir, int lifetimeSeconds) : base(ifc, workDir, lifetimeSeconds) {
		}
	}
}

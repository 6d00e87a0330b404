using System;
using System.IO;

namespace JalteTia.IndexServerFW.Content {
	/// <summary>
	/// Keeps downloaded versions in a work directory and downloads a version again once its file is
	/// older than lifetimeSeconds.
	/// </summary>
	public class FWDownloadManager {
		protected FWContentInterface ifc;
		protected string workDir;
		protected int lifetimeSeconds;

		public FWDownloadManager(FWContentInterface ifc, string workDir, int lifetimeSeconds) {
			this.ifc = ifc;
			this.workDir = workDir;
			this.lifetimeSeconds = lifetimeSeconds;
		}

		/// <returns>The file in the work directory holding the version's content.</returns>
		public virtual string GetFile(FWDocVersion dv) {
			string file = Path.Combine(workDir, dv.Core.id + "." + dv.Core.ext);
			if (!File.Exists(file) || File.GetLastWriteTime(file).AddSeconds(lifetimeSeconds) < DateTime.Now) {
				Directory.CreateDirectory(workDir);
				dv.Download(file);
			}
			return file;
		}
	}
}

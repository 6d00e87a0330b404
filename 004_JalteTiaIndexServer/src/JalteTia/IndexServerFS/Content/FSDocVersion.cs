using System.IO;
using JalteTia.IndexServer;
using JalteTia.IndexServerFW.Content;

namespace JalteTia.IndexServerFS.Content {
	/// <summary>A version whose content is read from the file system, below FSConfig.DocumentRoot.</summary>
	public class FSDocVersion : FWDocVersion {
		public FSDocVersion(FSContentInterface ifc, DocVersion dv, FWSord sord, FWDocVersionType type) : base(ifc, dv, sord, type) {
		}

		public string PhysFile {
			get { return Path.Combine(((FSContentInterface)ifc).Config.DocumentRoot, core.physPath); }
		}

		public override void Download(string fileName) {
			File.Copy(PhysFile, fileName, true);
		}
	}
}

using JalteTia.IndexServer;
using JalteTia.IndexServerFW.Content;

namespace JalteTia.IndexServerFS.Content {
	/// <summary>Document of an FS connection; its versions are FSDocVersions.</summary>
	public class FSDocument : FWDocument {
		public FSDocument(FSContentInterface ifc, Sord sord) : base(ifc, sord) {
		}
	}
}

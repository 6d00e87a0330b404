/*
 * Wraps a server DocVersion together with its entry and its kind, document or attachment. Download
 * fetches the version's URL through the connection's login client, which FWDownloadManager calls
 * and FSDocVersion replaces with a file copy.
 */
using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.Content {
	public enum FWDocVersionType {
		Document,
		Attachment
	}

	/// <summary>A version of a document or attachment; Download writes its content to a file.</summary>
	public class FWDocVersion {
		protected FWContentInterface ifc;
		protected DocVersion core;
		protected FWSord sordVal;
		protected FWDocVersionType typeVal;

		public FWDocVersion(FWContentInterface ifc, DocVersion dv, FWSord sord, FWDocVersionType type) {
			this.ifc = ifc;
			this.core = dv;
			this.sordVal = sord;
			this.typeVal = type;
		}

		public DocVersion Core {
			get { return core; }
		}

		public FWSord Sord {
			get { return sordVal; }
		}

		public FWDocVersionType Type {
			get { return typeVal; }
		}

		public virtual void Download(string fileName) {
			ifc.Conn.Login.Client.download(core.url, fileName);
		}
	}
}

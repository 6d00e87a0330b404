using System;

namespace JalteTia.IndexServerFS {
	/// <summary>
	/// Config of an FS connection: the directory where the server keeps the document files
	/// (DocVersion.physPath is relative to it).
	/// </summary>
	public class FSConfig {
		protected String documentRootVal;

		public FSConfig(String documentRoot) {
			this.documentRootVal = documentRoot;
		}

		public String DocumentRoot {
			get { return documentRootVal; }
		}
	}
}

/*
 * Wraps an entry's Sord and builds its version list through the content interface's class factory,
 * so the factory must exist beforehand, as FWContentInterface.Init creates it.
 */
using System.Collections.Generic;
using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.Content {
	/// <summary>The document of an entry, with its current version.</summary>
	public class FWDocument {
		protected FWContentInterface ifc;
		protected FWSord sordVal;
		protected List<FWDocVersion> versionsVal = new List<FWDocVersion>();

		public FWDocument(FWContentInterface ifc, Sord sord) {
			this.ifc = ifc;
			this.sordVal = new FWSord(ifc, sord);
			// An entry without a docVersion gets an empty list rather than a null item.
			if (sord.docVersion != null) {
				versionsVal.Add(ifc.ClassFactory.NewDocVersion(sord.docVersion, sordVal, FWDocVersionType.Document));
			}
		}

		public FWSord Sord {
			get { return sordVal; }
		}

		public List<FWDocVersion> Versions {
			get { return versionsVal; }
		}
	}
}

/*
 * Pairs a server Sord with its content interface; Core gives the raw object.
 */
using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.Content {
	/// <summary>An archive entry.</summary>
	public class FWSord {
		protected FWContentInterface ifc;
		protected Sord core;

		public FWSord(FWContentInterface ifc, Sord sord) {
			this.ifc = ifc;
			this.core = sord;
		}

		public Sord Core {
			get { return core; }
		}
	}
}

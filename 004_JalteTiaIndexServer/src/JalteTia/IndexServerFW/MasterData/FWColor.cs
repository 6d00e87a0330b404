/*
 * A read-only view of a ColorData: Id, Name and RGB come straight from the wrapped object.
 */
using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.MasterData {
	/// <summary>A colour of the archive.</summary>
	public class FWColor : FWMasterDataBase {
		protected ColorData core;

		public FWColor(FWMasterDataInterface ifc, ColorData core) : base(ifc) {
			this.core = core;
		}

		public int Id {
			get { return core.id; }
		}

		public string Name {
			get { return core.name; }
		}

		public int RGB {
			get { return core.RGB; }
		}
	}
}

using JalteTia.IndexServerFW.Content;

namespace JalteTia.IndexServerFS.Content {
	/// <summary>Content interface of an FS connection: its class factory is an FSContentClassFactory.</summary>
	public class FSContentInterface : FWContentInterface {

		protected override FWContentClassFactory NewClassFactory() {
			return new FSContentClassFactory(this);
		}

		public FSConfig Config {
			get { return ((FSConnection)Conn).Config; }
		}
	}
}

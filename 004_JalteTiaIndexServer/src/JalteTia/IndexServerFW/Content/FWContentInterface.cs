using JalteTia.IndexServer;

namespace JalteTia.IndexServerFW.Content {
	/// <summary>
	/// Entry to the content (entries, documents, versions) of a connection; its class factory makes
	/// the content objects.
	/// </summary>
	public class FWContentInterface {
		protected FWConnection connVal;
		protected string arcNameVal;
		protected IXProperties connPropertiesVal;
		protected FWContentClassFactory classFactoryVal;

		public virtual void Init(FWConnection conn, string arcName, IXProperties connProperties) {
			this.connVal = conn;
			this.arcNameVal = arcName;
			this.connPropertiesVal = connProperties;
			this.classFactoryVal = NewClassFactory();
		}

		protected virtual FWContentClassFactory NewClassFactory() {
			return new FWContentClassFactory(this);
		}

		public FWConnection Conn {
			get { return connVal; }
		}

		public string ArcName {
			get { return arcNameVal; }
		}

		public FWContentClassFactory ClassFactory {
			get { return classFactoryVal; }
		}
	}
}

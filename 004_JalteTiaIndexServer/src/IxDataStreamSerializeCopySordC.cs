using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeCopySordC : IxDataStream.Serialize {

		/// <exclude />
		public override object createObject() {

			return new CopySordC();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new CopySordC[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			CopySordC oo = (CopySordC)obj;

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			CopySordC oo = (CopySordC)obj;

		}
	}
}

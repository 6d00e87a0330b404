using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeFindBySordHist : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new FindBySordHist();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new FindBySordHist[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			FindBySordHist oo = (FindBySordHist)obj;
			oo.histKeys = (SordHistKey[])strm.readArrayObject();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			FindBySordHist oo = (FindBySordHist)obj;
			strm.writeArrayObject(oo.histKeys);

		}
	}
}

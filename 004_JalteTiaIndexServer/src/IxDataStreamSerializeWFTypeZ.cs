using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeWFTypeZ : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new WFTypeZ();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new WFTypeZ[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			WFTypeZ oo = (WFTypeZ)obj;
			oo.bset = strm.readLong();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			WFTypeZ oo = (WFTypeZ)obj;
			strm.writeLong(oo.bset);

		}
	}
}

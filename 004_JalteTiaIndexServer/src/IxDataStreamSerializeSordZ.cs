using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeSordZ : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new SordZ();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new SordZ[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			SordZ oo = (SordZ)obj;
			oo.bset = strm.readLong();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			SordZ oo = (SordZ)obj;
			strm.writeLong(oo.bset);

		}
	}
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeSordTypeZ : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new SordTypeZ();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new SordTypeZ[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			SordTypeZ oo = (SordTypeZ)obj;
			oo.bset = strm.readLong();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			SordTypeZ oo = (SordTypeZ)obj;
			strm.writeLong(oo.bset);

		}
	}
}

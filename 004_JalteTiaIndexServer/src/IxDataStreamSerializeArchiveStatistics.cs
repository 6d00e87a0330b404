using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeArchiveStatistics : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new ArchiveStatistics();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new ArchiveStatistics[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			ArchiveStatistics oo = (ArchiveStatistics)obj;
			oo.maxDocId = strm.readInt();
			oo.maxObjId = strm.readInt();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			ArchiveStatistics oo = (ArchiveStatistics)obj;
			strm.writeInt(oo.maxDocId);
			strm.writeInt(oo.maxObjId);

		}
	}
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeFindByNotes : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new FindByNotes();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new FindByNotes[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			FindByNotes oo = (FindByNotes)obj;
			oo.term = strm.readString();
			oo.type = strm.readInt();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			FindByNotes oo = (FindByNotes)obj;
			strm.writeString(oo.term);
			strm.writeInt(oo.type);

		}
	}
}

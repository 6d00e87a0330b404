using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <exclude />
	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeDocHistory : IxDataStreamSerializeValueClass {

		/// <exclude />
		public override object createObject() {

			return new DocHistory();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new DocHistory[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			base.read(strm, obj);
			DocHistory oo = (DocHistory)obj;
			oo.comment = strm.readString();
			oo.createDate = strm.readInt();
			oo.docId = strm.readInt();
			oo.docMD5 = strm.readString();
			oo.flags = strm.readInt();
			oo.guid = strm.readString();
			oo.objId = strm.readInt();
			oo.sigId = strm.readInt();
			oo.status = strm.readInt();
			oo.tStamp = strm.readString();
			oo.user = strm.readInt();
			oo.version = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			base.write(strm, obj);
			DocHistory oo = (DocHistory)obj;
			strm.writeString(oo.comment);
			strm.writeInt(oo.createDate);
			strm.writeInt(oo.docId);
			strm.writeString(oo.docMD5);
			strm.writeInt(oo.flags);
			strm.writeString(oo.guid);
			strm.writeInt(oo.objId);
			strm.writeInt(oo.sigId);
			strm.writeInt(oo.status);
			strm.writeString(oo.tStamp);
			strm.writeInt(oo.user);
			strm.writeString(oo.version);

		}
	}
}

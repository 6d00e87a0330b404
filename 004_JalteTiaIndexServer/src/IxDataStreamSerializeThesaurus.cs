using System;
using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// IxDataStreamSerializeThesaurus. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeThesaurus : IxDataStreamSerializeValueClass
	{
		public override Object createObject() {
			return new Thesaurus();
		}

		public override Object createArray(int size) {
			return new Thesaurus[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			base.read(strm, obj);
			Thesaurus tobj = (Thesaurus)obj;
			tobj.compare = strm.readString();
			tobj.data = strm.readString();
			tobj.groupId = strm.readInt();
			tobj.listId = strm.readInt();
			tobj.prio = strm.readInt();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			base.write(strm, obj);
			Thesaurus tobj = (Thesaurus)obj;
			strm.writeString(tobj.compare);
			strm.writeString(tobj.data);
			strm.writeInt(tobj.groupId);
			strm.writeInt(tobj.listId);
			strm.writeInt(tobj.prio);
		}
	}
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeNoteDataC : IxDataStream.Serialize {
	public override object createObject() {
		return new NoteDataC();
	}
	public override object createArray(int size) {
		return new NoteDataC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		NoteDataC v = (NoteDataC)obj;
		v.lnAcl = strm.readInt();
		v.lnDesc = strm.readInt();
		v.lnGuid = strm.readInt();
		v.lnTStamp = strm.readInt();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		NoteDataC v = (NoteDataC)obj;
		strm.writeInt(v.lnAcl);
		strm.writeInt(v.lnDesc);
		strm.writeInt(v.lnGuid);
		strm.writeInt(v.lnTStamp);
	}
}
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeNoteZ : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new NoteZ();
	}
	public override object createArray(int size) {
		return new NoteZ[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		NoteZ v = (NoteZ)obj;
		v.bset = strm.readLong();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		NoteZ v = (NoteZ)obj;
		strm.writeLong(v.bset);
	}
}
}

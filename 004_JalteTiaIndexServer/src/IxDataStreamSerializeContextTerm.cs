using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeContextTerm : IxDataStream.Serialize {
	public override object createObject() {
		return new ContextTerm();
	}
	public override object createArray(int size) {
		return new ContextTerm[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		ContextTerm v = (ContextTerm)obj;
		v.docNum = strm.readInt();
		v.term = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		ContextTerm v = (ContextTerm)obj;
		strm.writeInt(v.docNum);
		strm.writeString(v.term);
	}
}
}

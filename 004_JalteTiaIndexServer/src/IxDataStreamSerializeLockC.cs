using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeLockC : IxDataStream.Serialize {
	public override object createObject() {
		return new LockC();
	}
	public override object createArray(int size) {
		return new LockC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		LockC v = (LockC)obj;
	}
	public override void write(IxDataStream.Output strm, object obj) {
		LockC v = (LockC)obj;
	}
}
}

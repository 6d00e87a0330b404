using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeNoteFreehandC : IxDataStream.Serialize {
	public override object createObject() {
		return new NoteFreehandC();
	}
	public override object createArray(int size) {
		return new NoteFreehandC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		NoteFreehandC v = (NoteFreehandC)obj;
	}
	public override void write(IxDataStream.Output strm, object obj) {
		NoteFreehandC v = (NoteFreehandC)obj;
	}
}
}

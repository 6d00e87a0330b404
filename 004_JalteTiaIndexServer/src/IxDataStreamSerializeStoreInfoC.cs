using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeStoreInfoC : IxDataStream.Serialize {
	public override object createObject() {
		return new StoreInfoC();
	}
	public override object createArray(int size) {
		return new StoreInfoC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		StoreInfoC v = (StoreInfoC)obj;
	}
	public override void write(IxDataStream.Output strm, object obj) {
		StoreInfoC v = (StoreInfoC)obj;
	}
}
}

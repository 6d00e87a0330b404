using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeSordHistC : IxDataStreamSerializeObjHistC {
	public override object createObject() {
		return new SordHistC();
	}
	public override object createArray(int size) {
		return new SordHistC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		SordHistC v = (SordHistC)obj;
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		SordHistC v = (SordHistC)obj;
	}
}
}

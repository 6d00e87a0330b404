using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeWFNodeMatrix : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new WFNodeMatrix();
	}
	public override object createArray(int size) {
		return new WFNodeMatrix[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		WFNodeMatrix v = (WFNodeMatrix)obj;
		v.assocs = (WFNodeAssoc[])strm.readArrayObject();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		WFNodeMatrix v = (WFNodeMatrix)obj;
		strm.writeArrayObject(v.assocs);
	}
}
}

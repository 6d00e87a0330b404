using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeWFNodeZ : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new WFNodeZ();
	}
	public override object createArray(int size) {
		return new WFNodeZ[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		WFNodeZ v = (WFNodeZ)obj;
		v.bset = strm.readLong();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		WFNodeZ v = (WFNodeZ)obj;
		strm.writeLong(v.bset);
	}
}
}

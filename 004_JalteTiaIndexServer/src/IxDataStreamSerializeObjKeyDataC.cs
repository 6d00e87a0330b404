using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeObjKeyDataC : IxDataStream.Serialize {
	public override object createObject() {
		return new ObjKeyDataC();
	}
	public override object createArray(int size) {
		return new ObjKeyDataC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		ObjKeyDataC v = (ObjKeyDataC)obj;
		v.lnData = strm.readInt();
		v.lnName = strm.readInt();
		v.lnSdata = strm.readInt();
		v.lnUdata = strm.readInt();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		ObjKeyDataC v = (ObjKeyDataC)obj;
		strm.writeInt(v.lnData);
		strm.writeInt(v.lnName);
		strm.writeInt(v.lnSdata);
		strm.writeInt(v.lnUdata);
	}
}
}

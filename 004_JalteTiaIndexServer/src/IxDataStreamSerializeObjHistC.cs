using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeObjHistC : IxDataStream.Serialize {
	public override object createObject() {
		return new ObjHistC();
	}
	public override object createArray(int size) {
		return new ObjHistC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		ObjHistC v = (ObjHistC)obj;
		v.lnHistGuid = strm.readInt();
		v.lnObjGuid = strm.readInt();
		v.lnTimeStampLocal = strm.readInt();
		v.lnTimeStampUTC = strm.readInt();
		v.lnUserName = strm.readInt();
		v.lnWorkStation = strm.readInt();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		ObjHistC v = (ObjHistC)obj;
		strm.writeInt(v.lnHistGuid);
		strm.writeInt(v.lnObjGuid);
		strm.writeInt(v.lnTimeStampLocal);
		strm.writeInt(v.lnTimeStampUTC);
		strm.writeInt(v.lnUserName);
		strm.writeInt(v.lnWorkStation);
	}
}
}

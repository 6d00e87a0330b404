using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeObjChange : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new ObjChange();
	}
	public override object createArray(int size) {
		return new ObjChange[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		ObjChange v = (ObjChange)obj;
		v.code = strm.readInt();
		v.objId = strm.readString();
		v.param = strm.readInt();
		v.param2 = strm.readString();
		v.tStamp = strm.readString();
		v.user = strm.readInt();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		ObjChange v = (ObjChange)obj;
		strm.writeInt(v.code);
		strm.writeString(v.objId);
		strm.writeInt(v.param);
		strm.writeString(v.param2);
		strm.writeString(v.tStamp);
		strm.writeInt(v.user);
	}
}
}

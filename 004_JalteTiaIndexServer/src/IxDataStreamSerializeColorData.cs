using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeColorData : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new ColorData();
	}
	public override object createArray(int size) {
		return new ColorData[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		ColorData v = (ColorData)obj;
		if (strm.longVersion >= 7000000003L) {
			v.deleted = strm.readBoolean();
		}
		if (strm.longVersion >= 7000000003L) {
			v.guid = strm.readString();
		}
		v.id = strm.readInt();
		v.name = strm.readString();
		v.RGB = strm.readInt();
		if (strm.longVersion >= 7000000003L) {
			v.TStamp = strm.readString();
		}
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		ColorData v = (ColorData)obj;
		if (strm.longVersion >= 7000000003L) {
			strm.writeBoolean(v.deleted);
		}
		if (strm.longVersion >= 7000000003L) {
			strm.writeString(v.guid);
		}
		strm.writeInt(v.id);
		strm.writeString(v.name);
		strm.writeInt(v.RGB);
		if (strm.longVersion >= 7000000003L) {
			strm.writeString(v.TStamp);
		}
	}
}
}

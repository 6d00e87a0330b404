using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeSordHist : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new SordHist();
	}
	public override object createArray(int size) {
		return new SordHist[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		SordHist v = (SordHist)obj;
		v.histGuid = strm.readString();
		v.histKeys = (SordHistKey[])strm.readArrayObject();
		v.histSource = strm.readInt();
		v.objGuid = strm.readString();
		v.timeStampLocal = strm.readString();
		v.timeStampUTC = strm.readString();
		v.userName = strm.readString();
		v.userNo = strm.readInt();
		v.workStation = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		SordHist v = (SordHist)obj;
		strm.writeString(v.histGuid);
		strm.writeArrayObject(v.histKeys);
		strm.writeInt(v.histSource);
		strm.writeString(v.objGuid);
		strm.writeString(v.timeStampLocal);
		strm.writeString(v.timeStampUTC);
		strm.writeString(v.userName);
		strm.writeInt(v.userNo);
		strm.writeString(v.workStation);
	}
}
}

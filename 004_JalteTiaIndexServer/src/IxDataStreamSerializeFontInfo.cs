using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeFontInfo : IxDataStream.Serialize {
	public override object createObject() {
		return new FontInfo();
	}
	public override object createArray(int size) {
		return new FontInfo[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		FontInfo v = (FontInfo)obj;
		v.bold = strm.readBoolean();
		v.escapement = strm.readInt();
		v.faceName = strm.readString();
		v.height = strm.readInt();
		v.heightPerCell = strm.readBoolean();
		v.italic = strm.readBoolean();
		v.RGB = strm.readInt();
		v.strikeOut = strm.readBoolean();
		v.underline = strm.readBoolean();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		FontInfo v = (FontInfo)obj;
		strm.writeBoolean(v.bold);
		strm.writeInt(v.escapement);
		strm.writeString(v.faceName);
		strm.writeInt(v.height);
		strm.writeBoolean(v.heightPerCell);
		strm.writeBoolean(v.italic);
		strm.writeInt(v.RGB);
		strm.writeBoolean(v.strikeOut);
		strm.writeBoolean(v.underline);
	}
}
}

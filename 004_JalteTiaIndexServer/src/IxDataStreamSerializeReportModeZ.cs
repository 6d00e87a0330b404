using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeReportModeZ : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new ReportModeZ();
	}
	public override object createArray(int size) {
		return new ReportModeZ[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		ReportModeZ v = (ReportModeZ)obj;
		v.bset = strm.readLong();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		ReportModeZ v = (ReportModeZ)obj;
		strm.writeLong(v.bset);
	}
}
}

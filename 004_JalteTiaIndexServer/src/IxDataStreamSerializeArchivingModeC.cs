using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeArchivingModeC : IxDataStream.Serialize {
	public override object createObject() {
		return new ArchivingModeC();
	}
	public override object createArray(int size) {
		return new ArchivingModeC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		ArchivingModeC v = (ArchivingModeC)obj;
	}
	public override void write(IxDataStream.Output strm, object obj) {
		ArchivingModeC v = (ArchivingModeC)obj;
	}
}
}

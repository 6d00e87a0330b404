using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeUserTaskSortOrderZ : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new UserTaskSortOrderZ();
	}
	public override object createArray(int size) {
		return new UserTaskSortOrderZ[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		UserTaskSortOrderZ v = (UserTaskSortOrderZ)obj;
		v.bset = strm.readLong();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		UserTaskSortOrderZ v = (UserTaskSortOrderZ)obj;
		strm.writeLong(v.bset);
	}
}
}

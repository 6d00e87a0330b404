using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeUserTaskPriorityC : IxDataStream.Serialize {
	public override object createObject() {
		return new UserTaskPriorityC();
	}
	public override object createArray(int size) {
		return new UserTaskPriorityC[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		UserTaskPriorityC v = (UserTaskPriorityC)obj;
	}
	public override void write(IxDataStream.Output strm, object obj) {
		UserTaskPriorityC v = (UserTaskPriorityC)obj;
	}
}
}

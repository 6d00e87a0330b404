using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeProcessReplSet : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new ProcessReplSet();
	}
	public override object createArray(int size) {
		return new ProcessReplSet[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		ProcessReplSet v = (ProcessReplSet)obj;
		v.addReplSets = (IdName[])strm.readArrayObject();
		v.andReplSets = (IdName[])strm.readArrayObject();
		v.setReplSets = (IdName[])strm.readArrayObject();
		v.subReplSets = (IdName[])strm.readArrayObject();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		ProcessReplSet v = (ProcessReplSet)obj;
		strm.writeArrayObject(v.addReplSets);
		strm.writeArrayObject(v.andReplSets);
		strm.writeArrayObject(v.setReplSets);
		strm.writeArrayObject(v.subReplSets);
	}
}
}

	
	namespace JalteTia.IndexServer {

	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeWFEditNode : IxDataStreamSerializeValueClass {

		public override object createObject()
		{
			return new WFEditNode();
		}

		public override object createArray(int size)
		{
			return new WFEditNode[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			WFEditNode val = (WFEditNode) obj;
			val.flowId = strm.readInt();
			val.node = (WFNode) strm.readObject();
			val.nodeId = strm.readInt();
			val.succNodes = (WFNode[]) strm.readArrayObject();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			WFEditNode val = (WFEditNode) obj;
			strm.writeInt(val.flowId);
			strm.writeObject(val.node);
			strm.writeInt(val.nodeId);
			strm.writeArrayObject(val.succNodes);
		}
	}
}

using System;
using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// IxDataStreamSerializeWFNodeAssoc. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeWFNodeAssoc : IxDataStreamSerializeValueClass
	{
		public override Object createObject() {
			return new WFNodeAssoc();
		}

		public override Object createArray(int size) {
			return new WFNodeAssoc[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			base.read(strm, obj);
			WFNodeAssoc tobj = (WFNodeAssoc)obj;
			tobj.done = strm.readBoolean();
			tobj.nodeFrom = strm.readInt();
			tobj.nodeTo = strm.readInt();
			tobj.type = strm.readInt();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			base.write(strm, obj);
			WFNodeAssoc tobj = (WFNodeAssoc)obj;
			strm.writeBoolean(tobj.done);
			strm.writeInt(tobj.nodeFrom);
			strm.writeInt(tobj.nodeTo);
			strm.writeInt(tobj.type);
		}
	}
}

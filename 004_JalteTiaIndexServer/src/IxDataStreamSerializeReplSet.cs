using System;
using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// IxDataStreamSerializeReplSet. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeReplSet : IxDataStreamSerializeValueClass
	{
		public override Object createObject() {
			return new ReplSet();
		}

		public override Object createArray(int size) {
			return new ReplSet[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			base.read(strm, obj);
			ReplSet tobj = (ReplSet)obj;
			tobj.dw = strm.readArrayInt();
			tobj.objId = strm.readInt();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			base.write(strm, obj);
			ReplSet tobj = (ReplSet)obj;
			strm.writeArrayInt(tobj.dw);
			strm.writeInt(tobj.objId);
		}
	}
}

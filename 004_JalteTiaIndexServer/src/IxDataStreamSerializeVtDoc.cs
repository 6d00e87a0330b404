using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeVtDoc : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new VtDoc();
		}
		public override Object createArray(int size)
		{
			return new VtDoc[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			VtDoc objCasted = (VtDoc)obj;
			objCasted.code = strm.readInt();
			objCasted.docId = strm.readInt();
			objCasted.objId = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			VtDoc objCasted = (VtDoc)obj;
			strm.writeInt(objCasted.code);
			strm.writeInt(objCasted.docId);
			strm.writeInt(objCasted.objId);
		}
    }
}

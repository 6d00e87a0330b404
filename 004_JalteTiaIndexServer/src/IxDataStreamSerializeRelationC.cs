using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeRelationC : IxDataStream.Serialize
	{
		public override Object createObject()
		{
			return new RelationC();
		}
		public override Object createArray(int size)
		{
			return new RelationC[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			RelationC objCasted = (RelationC)obj;
			if (strm.longVersion >= 7000000004L) objCasted.lnGuid = strm.readInt();
			objCasted.lnTStamp = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			RelationC objCasted = (RelationC)obj;
			if (strm.longVersion >= 7000000004L) strm.writeInt(objCasted.lnGuid);
			strm.writeInt(objCasted.lnTStamp);
		}
    }
}

using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeObleVanOpt : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new ObleVanOpt();
		}
		public override Object createArray(int size)
		{
			return new ObleVanOpt[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			ObleVanOpt objCasted = (ObleVanOpt)obj;
			objCasted.id = strm.readInt();
			objCasted.remark = strm.readString();
			objCasted.value = strm.readString();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			ObleVanOpt objCasted = (ObleVanOpt)obj;
			strm.writeInt(objCasted.id);
			strm.writeString(objCasted.remark);
			strm.writeString(objCasted.value);
		}
    }
}

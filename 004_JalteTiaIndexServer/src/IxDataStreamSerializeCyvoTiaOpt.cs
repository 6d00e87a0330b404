using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeCyvoTiaOpt : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new CyvoTiaOpt();
		}
		public override Object createArray(int size)
		{
			return new CyvoTiaOpt[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			CyvoTiaOpt objCasted = (CyvoTiaOpt)obj;
			objCasted.id = strm.readInt();
			objCasted.remark = strm.readString();
			objCasted.value = strm.readString();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			CyvoTiaOpt objCasted = (CyvoTiaOpt)obj;
			strm.writeInt(objCasted.id);
			strm.writeString(objCasted.remark);
			strm.writeString(objCasted.value);
		}
    }
}

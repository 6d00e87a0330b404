using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeNotifyMessage : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new NotifyMessage();
		}
		public override Object createArray(int size)
		{
			return new NotifyMessage[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			NotifyMessage objCasted = (NotifyMessage)obj;
			objCasted.ocrCount = strm.readInt();
			objCasted.scanCount = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			NotifyMessage objCasted = (NotifyMessage)obj;
			strm.writeInt(objCasted.ocrCount);
			strm.writeInt(objCasted.scanCount);
		}
    }
}

using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeAlertDataC : IxDataStream.Serialize
	{
		public override Object createObject()
		{
			return new AlertDataC();
		}
		public override Object createArray(int size)
		{
			return new AlertDataC[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			AlertDataC objCasted = (AlertDataC)obj;
			objCasted.lnMemo = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			AlertDataC objCasted = (AlertDataC)obj;
			strm.writeInt(objCasted.lnMemo);
		}
    }
}

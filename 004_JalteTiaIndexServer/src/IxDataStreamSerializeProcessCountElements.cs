using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeProcessCountElements : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new ProcessCountElements();
		}
		public override Object createArray(int size)
		{
			return new ProcessCountElements[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			ProcessCountElements objCasted = (ProcessCountElements)obj;
			objCasted.countResult = (CountResult)strm.readObject();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			ProcessCountElements objCasted = (ProcessCountElements)obj;
			strm.writeObject(objCasted.countResult);
		}
    }
}

using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeProcessCopyElements : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new ProcessCopyElements();
		}
		public override Object createArray(int size)
		{
			return new ProcessCopyElements[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			ProcessCopyElements objCasted = (ProcessCopyElements)obj;
			objCasted.copyOptions = (CopyOptions)strm.readObject();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			ProcessCopyElements objCasted = (ProcessCopyElements)obj;
			strm.writeObject(objCasted.copyOptions);
		}
    }
}

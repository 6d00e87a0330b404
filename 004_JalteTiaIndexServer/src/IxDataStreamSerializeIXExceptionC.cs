using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeIXExceptionC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return(new IXExceptionC());
		}

		public override object createArray(int size)
		{
			return(new IXExceptionC[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IXExceptionC _obj = (IXExceptionC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IXExceptionC _obj = (IXExceptionC) obj;
		}

	}

}

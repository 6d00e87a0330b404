using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeIXServerEventsC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return(new IXServerEventsC());
		}

		public override object createArray(int size)
		{
			return(new IXServerEventsC[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IXServerEventsC _obj = (IXServerEventsC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IXServerEventsC _obj = (IXServerEventsC) obj;
		}

	}

}

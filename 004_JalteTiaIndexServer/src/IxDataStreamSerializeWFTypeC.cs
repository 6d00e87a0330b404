using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeWFTypeC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return(new WFTypeC());
		}

		public override object createArray(int size)
		{
			return(new WFTypeC[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			WFTypeC _obj = (WFTypeC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			WFTypeC _obj = (WFTypeC) obj;
		}

	}

}

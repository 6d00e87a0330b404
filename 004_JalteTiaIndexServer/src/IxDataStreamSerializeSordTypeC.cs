using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeSordTypeC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return(new SordTypeC());
		}

		public override object createArray(int size)
		{
			return(new SordTypeC[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			SordTypeC _obj = (SordTypeC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			SordTypeC _obj = (SordTypeC) obj;
		}

	}

}

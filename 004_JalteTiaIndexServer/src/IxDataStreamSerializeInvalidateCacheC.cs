using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeInvalidateCacheC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return(new InvalidateCacheC());
		}

		public override object createArray(int size)
		{
			return(new InvalidateCacheC[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			InvalidateCacheC _obj = (InvalidateCacheC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			InvalidateCacheC _obj = (InvalidateCacheC) obj;
		}

	}

}

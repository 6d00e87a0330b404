using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeRenmeRioC : IxDataStreamSerializeRenmeRioDataC
	{
		public override object createObject()
		{
			return(new RenmeRioC());
		}

		public override object createArray(int size)
		{
			return(new RenmeRioC[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			RenmeRioC _obj = (RenmeRioC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			RenmeRioC _obj = (RenmeRioC) obj;
		}

	}

}

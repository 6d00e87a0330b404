using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeCheckoutUsersC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return(new CheckoutUsersC());
		}

		public override object createArray(int size)
		{
			return(new CheckoutUsersC[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			CheckoutUsersC _obj = (CheckoutUsersC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			CheckoutUsersC _obj = (CheckoutUsersC) obj;
		}

	}

}

/*
 * Wraps a checkoutSordHistory call on IXServicePortIF so it can travel through IxDataStream. read
 * and write carry ci, objId, the SordHist array result and the exception text in a fixed order.
 * execute performs the call and keeps either the returned array or the error text.
 */
using System;

namespace JalteTia.IndexServer
{
	class IxDataStreamMethodIXServicePortIFCheckoutSordHistory : IxDataStream.Method
	{
		internal ClientInfo ci = null;
		internal string objId = null;
		internal SordHist[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutSordHistory();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutSordHistory[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckoutSordHistory objCasted = (IxDataStreamMethodIXServicePortIFCheckoutSordHistory)obj;
			objCasted.ci = (ClientInfo)strm.readObject();
			objCasted.objId = strm.readString();
			// The result is an array, so it goes through readArrayObject, paired with
			// writeArrayObject at the same position in write; both sides must consume the same
			// sequence of values.
			objCasted.ixdatastreamMethodReturn = (SordHist[])strm.readArrayObject();
			objCasted.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckoutSordHistory objCasted = (IxDataStreamMethodIXServicePortIFCheckoutSordHistory)obj;
			strm.writeObject(objCasted.ci);
			strm.writeString(objCasted.objId);
			strm.writeArrayObject(objCasted.ixdatastreamMethodReturn);
			strm.writeString(objCasted.ixdatastreamMethodException);
		}

		public override string getInterfaceName()
		{
			return "IXServicePortIF";
		}
		public override void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _i = (IXServicePortIF)targetInterface;
				this.ixdatastreamMethodReturn = _i.checkoutSordHistory(this.ci, this.objId);
			}
			catch (System.Exception e)
			{
				this.ixdatastreamMethodException = e.ToString();
			}
			finally
			{
				// Runs whether or not the call threw, dropping the inputs while the result and
				// error text stay on the object for the reply.
				this.ci = null;
				this.objId = null;
			}
		}
	}
}

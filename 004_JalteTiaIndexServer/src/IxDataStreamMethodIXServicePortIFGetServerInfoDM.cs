/*
 * Streams a getServerInfoDM call on IXServicePortIF. ci goes out as the only argument, and the
 * ServerInfoDM result and the exception text come back in the same object. execute fills one of
 * those two from the call.
 */
using System;

namespace JalteTia.IndexServer
{
	class IxDataStreamMethodIXServicePortIFGetServerInfoDM : IxDataStream.Method
	{
		internal ClientInfo ci = null;
		internal ServerInfoDM ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFGetServerInfoDM();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFGetServerInfoDM[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFGetServerInfoDM objCasted = (IxDataStreamMethodIXServicePortIFGetServerInfoDM)obj;
			objCasted.ci = (ClientInfo)strm.readObject();
			// The return value sits between ci and the exception string, and write keeps that same
			// order, so both ends stay aligned even when one of the two outcome fields is null.
			objCasted.ixdatastreamMethodReturn = (ServerInfoDM)strm.readObject();
			objCasted.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFGetServerInfoDM objCasted = (IxDataStreamMethodIXServicePortIFGetServerInfoDM)obj;
			strm.writeObject(objCasted.ci);
			strm.writeObject(objCasted.ixdatastreamMethodReturn);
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
				this.ixdatastreamMethodReturn = _i.getServerInfoDM(this.ci);
			}
			catch (System.Exception e)
			{
				this.ixdatastreamMethodException = e.ToString();
			}
			finally
			{
				this.ci = null;
			}
		}
	}
}

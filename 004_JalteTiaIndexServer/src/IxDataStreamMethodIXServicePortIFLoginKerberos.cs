/*
 * Wraps a loginKerberos call on IXServicePortIF as a streamable object carrying ci, the ticket
 * bytes, clientComputer, the LoginResult and an exception string in a fixed order. execute runs
 * the call on a target and keeps either the result or the error text.
 */
using System;

namespace JalteTia.IndexServer
{
	class IxDataStreamMethodIXServicePortIFLoginKerberos : IxDataStream.Method
	{
		internal ClientInfo ci = null;
		internal byte[] ticket = null;
		internal string clientComputer = null;
		internal LoginResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFLoginKerberos();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFLoginKerberos[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFLoginKerberos objCasted = (IxDataStreamMethodIXServicePortIFLoginKerberos)obj;
			objCasted.ci = (ClientInfo)strm.readObject();
			// The ticket is a byte array and uses readArrayByte, matched by writeArrayByte at the
			// same position in write.
			objCasted.ticket = strm.readArrayByte();
			objCasted.clientComputer = strm.readString();
			objCasted.ixdatastreamMethodReturn = (LoginResult)strm.readObject();
			objCasted.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFLoginKerberos objCasted = (IxDataStreamMethodIXServicePortIFLoginKerberos)obj;
			strm.writeObject(objCasted.ci);
			strm.writeArrayByte(objCasted.ticket);
			strm.writeString(objCasted.clientComputer);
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
				this.ixdatastreamMethodReturn = _i.loginKerberos(this.ci, this.ticket, this.clientComputer);
			}
			catch (System.Exception e)
			{
				// e.ToString() keeps the exception type, message and stack trace, so the error
				// crosses the stream as a plain string.
				this.ixdatastreamMethodException = e.ToString();
			}
			finally
			{
				this.ci = null;
				this.clientComputer = null;
			}
		}
	}
}

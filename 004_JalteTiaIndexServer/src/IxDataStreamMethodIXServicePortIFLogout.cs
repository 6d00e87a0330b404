/*
 * Streams a logout call on IXServicePortIF, whose only argument is ci, with an exception string as
 * the sole outcome. execute runs the call on a target and records any error as text.
 */
using System;

namespace JalteTia.IndexServer
{
	class IxDataStreamMethodIXServicePortIFLogout : IxDataStream.Method
	{
		internal ClientInfo ci = null;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFLogout();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFLogout[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFLogout objCasted = (IxDataStreamMethodIXServicePortIFLogout)obj;
			objCasted.ci = (ClientInfo)strm.readObject();
			objCasted.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFLogout objCasted = (IxDataStreamMethodIXServicePortIFLogout)obj;
			strm.writeObject(objCasted.ci);
			strm.writeString(objCasted.ixdatastreamMethodException);
		}

		public override string getInterfaceName()
		{
			return "IXServicePortIF";
		}
		/// <summary>
		/// Any exception, including a cast failure when the target is not an IXServicePortIF, is
		/// caught and stored rather than rethrown, and ci is then cleared.
		/// </summary>
		public override void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _i = (IXServicePortIF)targetInterface;
				_i.logout(this.ci);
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

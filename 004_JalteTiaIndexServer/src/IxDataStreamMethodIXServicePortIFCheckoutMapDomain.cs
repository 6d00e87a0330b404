/*
 * Carries one checkoutMapDomain call on IXServicePortIF as an object that IxDataStream can move:
 * write and read handle ci, domainName, lockZ, the MapDomain return value and the exception text
 * in one fixed order. execute runs the call against a target and stores its outcome in those same
 * fields. Afterwards the argument fields are null, so a later write passes null for them next to
 * the result or the error.
 */
using System;

namespace JalteTia.IndexServer
{
	class IxDataStreamMethodIXServicePortIFCheckoutMapDomain : IxDataStream.Method
	{
		internal ClientInfo ci = null;
		internal string domainName = null;
		internal LockZ lockZ = null;
		internal MapDomain ixdatastreamMethodReturn;
		/// <summary>
		/// Holds e.ToString() of whatever execute caught, including a failed cast of the target; it
		/// stays null when the call returns normally.
		/// </summary>
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutMapDomain();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutMapDomain[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			// Fields are read in exactly the order write emits them, so reordering either side
			// without the other shifts every later value.
			IxDataStreamMethodIXServicePortIFCheckoutMapDomain objCasted = (IxDataStreamMethodIXServicePortIFCheckoutMapDomain)obj;
			objCasted.ci = (ClientInfo)strm.readObject();
			objCasted.domainName = strm.readString();
			objCasted.lockZ = (LockZ)strm.readObject();
			objCasted.ixdatastreamMethodReturn = (MapDomain)strm.readObject();
			objCasted.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckoutMapDomain objCasted = (IxDataStreamMethodIXServicePortIFCheckoutMapDomain)obj;
			strm.writeObject(objCasted.ci);
			strm.writeString(objCasted.domainName);
			strm.writeObject(objCasted.lockZ);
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
				this.ixdatastreamMethodReturn = _i.checkoutMapDomain(this.ci, this.domainName, this.lockZ);
			}
			catch (System.Exception e)
			{
				this.ixdatastreamMethodException = e.ToString();
			}
			finally
			{
				this.ci = null;
				this.domainName = null;
				this.lockZ = null;
			}
		}
	}
}

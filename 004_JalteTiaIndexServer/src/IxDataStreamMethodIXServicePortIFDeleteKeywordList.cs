/*
 * Serializes a deleteKeywordList call on IXServicePortIF with its arguments ci, kwid and unlockZ
 * plus an exception string. execute invokes the call on a target and keeps only the error text,
 * because the method returns nothing.
 */
using System;

namespace JalteTia.IndexServer
{
	class IxDataStreamMethodIXServicePortIFDeleteKeywordList : IxDataStream.Method
	{
		internal ClientInfo ci = null;
		internal string kwid = null;
		internal LockZ unlockZ = null;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFDeleteKeywordList();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFDeleteKeywordList[size];
		}
		/// <summary>
		/// Reads into the object passed in, not into this, so an instance from createObject can be
		/// filled; the field order matches write exactly.
		/// </summary>
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFDeleteKeywordList objCasted = (IxDataStreamMethodIXServicePortIFDeleteKeywordList)obj;
			objCasted.ci = (ClientInfo)strm.readObject();
			objCasted.kwid = strm.readString();
			objCasted.unlockZ = (LockZ)strm.readObject();
			objCasted.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFDeleteKeywordList objCasted = (IxDataStreamMethodIXServicePortIFDeleteKeywordList)obj;
			strm.writeObject(objCasted.ci);
			strm.writeString(objCasted.kwid);
			strm.writeObject(objCasted.unlockZ);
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
				_i.deleteKeywordList(this.ci, this.kwid, this.unlockZ);
			}
			catch (System.Exception e)
			{
				this.ixdatastreamMethodException = e.ToString();
			}
			finally
			{
				this.ci = null;
				this.kwid = null;
				this.unlockZ = null;
			}
		}
	}
}

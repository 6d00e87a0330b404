/*
 * Packs a deleteKeys call on IXServicePortIF for IxDataStream. ci, the ids array and unlockZ are
 * written and read in a fixed order together with an exception string, and execute runs the call
 * and records any failure. The interface method returns nothing, so the exception text is the only
 * outcome the object carries back.
 */
using System;

namespace JalteTia.IndexServer
{
	class IxDataStreamMethodIXServicePortIFDeleteKeys : IxDataStream.Method
	{
		internal ClientInfo ci = null;
		internal string[] ids = null;
		internal LockZ unlockZ = null;
		/// <summary>
		/// Null after a successful execute; otherwise the full e.ToString() text of what was
		/// thrown.
		/// </summary>
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFDeleteKeys();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFDeleteKeys[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFDeleteKeys objCasted = (IxDataStreamMethodIXServicePortIFDeleteKeys)obj;
			objCasted.ci = (ClientInfo)strm.readObject();
			objCasted.ids = strm.readArrayString();
			objCasted.unlockZ = (LockZ)strm.readObject();
			objCasted.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFDeleteKeys objCasted = (IxDataStreamMethodIXServicePortIFDeleteKeys)obj;
			strm.writeObject(objCasted.ci);
			strm.writeArrayString(objCasted.ids);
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
				// A target that is not an IXServicePortIF throws here inside the try, so the cast
				// failure is recorded like any other error.
				IXServicePortIF _i = (IXServicePortIF)targetInterface;
				_i.deleteKeys(this.ci, this.ids, this.unlockZ);
			}
			catch (System.Exception e)
			{
				this.ixdatastreamMethodException = e.ToString();
			}
			finally
			{
				this.ci = null;
				this.ids = null;
				this.unlockZ = null;
			}
		}
	}
}

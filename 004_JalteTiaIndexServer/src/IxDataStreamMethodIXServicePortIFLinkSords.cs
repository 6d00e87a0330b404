/*
 * Carries a linkSords call on IXServicePortIF through IxDataStream. ci, fromId, the toIds array
 * and linkZ travel with an exception string in one fixed order. execute passes them to the target
 * in that parameter order and records any thrown error as text.
 */
using System;

namespace JalteTia.IndexServer
{
	class IxDataStreamMethodIXServicePortIFLinkSords : IxDataStream.Method
	{
		internal ClientInfo ci = null;
		internal string fromId = null;
		internal string[] toIds = null;
		internal LinkSordZ linkZ = null;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFLinkSords();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFLinkSords[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFLinkSords objCasted = (IxDataStreamMethodIXServicePortIFLinkSords)obj;
			objCasted.ci = (ClientInfo)strm.readObject();
			objCasted.fromId = strm.readString();
			// toIds uses the array string reader, paired with writeArrayString in write, since
			// both sides must consume the same sequence of values.
			objCasted.toIds = strm.readArrayString();
			objCasted.linkZ = (LinkSordZ)strm.readObject();
			objCasted.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFLinkSords objCasted = (IxDataStreamMethodIXServicePortIFLinkSords)obj;
			strm.writeObject(objCasted.ci);
			strm.writeString(objCasted.fromId);
			strm.writeArrayString(objCasted.toIds);
			strm.writeObject(objCasted.linkZ);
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
				_i.linkSords(this.ci, this.fromId, this.toIds, this.linkZ);
			}
			catch (System.Exception e)
			{
				this.ixdatastreamMethodException = e.ToString();
			}
			finally
			{
				this.ci = null;
				this.fromId = null;
				this.toIds = null;
				this.linkZ = null;
			}
		}
	}
}

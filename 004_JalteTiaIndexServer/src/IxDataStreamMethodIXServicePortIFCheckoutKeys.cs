/*
 * Carries one checkoutKeys call over the data stream. write and read move ci, ids and lockZ, then
 * the returned KeyInfo array and the exception text, in the same fixed order on both sides.
 * execute calls the target as IXServicePortIF, keeps either the returned array or the exception's
 * ToString text, and in finally clears the three arguments so only the outcome remains.
 */
using System;

namespace JalteTia.IndexServer {
	internal class IxDataStreamMethodIXServicePortIFCheckoutKeys : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal String[] ids;
		internal LockZ lockZ;
		/// <summary>
		/// Stays null when the call throws.
		/// </summary>
		internal KeyInfo[] ixdatastreamMethodReturn = null;
		internal String ixdatastreamMethodException = null;


		public override Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckoutKeys();
		}

		public override Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckoutKeys[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutKeys tobj = (IxDataStreamMethodIXServicePortIFCheckoutKeys)obj;
			tobj.ci = (ClientInfo)strm.readObject();
			tobj.ids = strm.readArrayString();
			tobj.lockZ = (LockZ)strm.readObject();
			tobj.ixdatastreamMethodReturn = (KeyInfo[])strm.readArrayObject();
			tobj.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutKeys tobj = (IxDataStreamMethodIXServicePortIFCheckoutKeys)obj;
			strm.writeObject(tobj.ci);
			strm.writeArrayString(tobj.ids);
			strm.writeObject(tobj.lockZ);
			strm.writeArrayObject(tobj.ixdatastreamMethodReturn);
			strm.writeString(tobj.ixdatastreamMethodException);
		}

		public override String getInterfaceName() {
			return "IXServicePortIF";
		}

		public override void execute(Object targetInterface) {
			try {
				IXServicePortIF _ixi = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = _ixi.checkoutKeys(ci, ids, lockZ);
			} catch (Exception t) {
				ixdatastreamMethodException = t.ToString();
			} finally {
				ci = null;
				ids = null;
				lockZ = null;
			}
		}
	}
}

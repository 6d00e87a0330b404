/*
 * Carries one checkoutUsers call over the data stream. write and read move ci, ids, checkoutUsersZ
 * and lockZ, then the returned UserInfo array and the exception text, in one fixed order that both
 * methods must share. execute calls the target as IXServicePortIF and keeps either the returned
 * array or the exception's ToString text. In finally it clears the four arguments, so afterwards
 * only the outcome is held.
 */
using System;

namespace JalteTia.IndexServer {
	internal class IxDataStreamMethodIXServicePortIFCheckoutUsers : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal String[] ids;
		internal CheckoutUsersZ checkoutUsersZ;
		internal LockZ lockZ;
		/// <summary>
		/// Stays null when the call throws; the exception text is set instead.
		/// </summary>
		internal UserInfo[] ixdatastreamMethodReturn = null;
		internal String ixdatastreamMethodException = null;


		public override Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckoutUsers();
		}

		public override Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckoutUsers[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutUsers tobj = (IxDataStreamMethodIXServicePortIFCheckoutUsers)obj;
			tobj.ci = (ClientInfo)strm.readObject();
			tobj.ids = strm.readArrayString();
			tobj.checkoutUsersZ = (CheckoutUsersZ)strm.readObject();
			tobj.lockZ = (LockZ)strm.readObject();
			tobj.ixdatastreamMethodReturn = (UserInfo[])strm.readArrayObject();
			tobj.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutUsers tobj = (IxDataStreamMethodIXServicePortIFCheckoutUsers)obj;
			strm.writeObject(tobj.ci);
			strm.writeArrayString(tobj.ids);
			strm.writeObject(tobj.checkoutUsersZ);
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
				ixdatastreamMethodReturn = _ixi.checkoutUsers(ci, ids, checkoutUsersZ, lockZ);
			} catch (Exception t) {
				ixdatastreamMethodException = t.ToString();
			} finally {
				ci = null;
				ids = null;
				checkoutUsersZ = null;
				lockZ = null;
			}
		}
	}
}

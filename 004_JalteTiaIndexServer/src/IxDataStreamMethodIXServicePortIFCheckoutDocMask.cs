/*
 * Moves one checkoutDocMask call on IXServicePortIF through an IxDataStream and replays it on a
 * target. The client info, mask id, DocMaskZ and LockZ go in, and the returned DocMask and
 * exception text come back, all in one order shared by read and write. execute stores the DocMask
 * returned by checkoutDocMask, records any exception as text and then clears the four inputs.
 */
using System;

namespace JalteTia.IndexServer {
	/// <summary>
	/// Represents a method call on the interface IXServicePortIF.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckoutDocMask : IxDataStream.Method {

		/// <exclude />
		internal ClientInfo ci;

		/// <exclude />
		internal string maskId;

		/// <exclude />
		internal DocMaskZ docMaskZ;

		/// <exclude />
		internal LockZ lockZ;

		/// <exclude />
		internal DocMask ixdatastreamMethodReturn;

		/// <exclude />
		internal string ixdatastreamMethodException;

		/// <exclude />
		public override object createObject() {

			return new IxDataStreamMethodIXServicePortIFCheckoutDocMask();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new IxDataStreamMethodIXServicePortIFCheckoutDocMask[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			IxDataStreamMethodIXServicePortIFCheckoutDocMask u = (IxDataStreamMethodIXServicePortIFCheckoutDocMask)obj;
			u.ci = (ClientInfo)strm.readObject();
			u.maskId = strm.readString();
			u.docMaskZ = (DocMaskZ)strm.readObject();
			u.lockZ = (LockZ)strm.readObject();
			// The result and the exception text are both part of the stream, so one instance
			// carries the inputs and the outcome.
			u.ixdatastreamMethodReturn = (DocMask)strm.readObject();
			u.ixdatastreamMethodException = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			IxDataStreamMethodIXServicePortIFCheckoutDocMask u = (IxDataStreamMethodIXServicePortIFCheckoutDocMask)obj;
			strm.writeObject(u.ci);
			strm.writeString(u.maskId);
			strm.writeObject(u.docMaskZ);
			strm.writeObject(u.lockZ);
			strm.writeObject(u.ixdatastreamMethodReturn);
			strm.writeString(u.ixdatastreamMethodException);

		}

		/// <exclude />
		public override string getInterfaceName() {

			return "IXServicePortIF";

		}

		/// <exclude />
		public override void execute(object targetInterface) {

			try {
				IXServicePortIF ti = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = ti.checkoutDocMask(ci, maskId, docMaskZ, lockZ);
			}
			catch (System.Exception cause) {
				// If the call or the cast throws, the assignment above never runs and
				// ixdatastreamMethodReturn keeps whatever it held before.
				ixdatastreamMethodException = cause.ToString();
			}
			finally {
				ci = null;
				maskId = null;
				docMaskZ = null;
				lockZ = null;
			}

		}
	}
}

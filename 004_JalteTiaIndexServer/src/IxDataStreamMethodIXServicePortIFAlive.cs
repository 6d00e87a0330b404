/*
 * Moves one alive call on IXServicePortIF through an IxDataStream: write and read carry the client
 * info followed by the exception text, in that order. execute casts the target, calls alive with
 * the client info, records any exception as its ToString text, and clears the client info
 * afterwards in every case.
 */
using System;

namespace JalteTia.IndexServer {
	/// <summary>
	/// Represents a method call on the interface IXServicePortIF.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFAlive : IxDataStream.Method {

		/// <exclude />
		internal ClientInfo ci;

		/// <exclude />
		internal string ixdatastreamMethodException;

		/// <exclude />
		public override object createObject() {

			return new IxDataStreamMethodIXServicePortIFAlive();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new IxDataStreamMethodIXServicePortIFAlive[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			IxDataStreamMethodIXServicePortIFAlive u = (IxDataStreamMethodIXServicePortIFAlive)obj;
			u.ci = (ClientInfo)strm.readObject();
			u.ixdatastreamMethodException = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			IxDataStreamMethodIXServicePortIFAlive u = (IxDataStreamMethodIXServicePortIFAlive)obj;
			strm.writeObject(u.ci);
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
				ti.alive(ci);
			}
			catch (System.Exception cause) {
				// When nothing is thrown, this field keeps whatever it held before execute.
				ixdatastreamMethodException = cause.ToString();
			}
			finally {
				// ci is dropped even on failure, so the object holds no client info after the
				// call.
				ci = null;
			}

		}
	}
}

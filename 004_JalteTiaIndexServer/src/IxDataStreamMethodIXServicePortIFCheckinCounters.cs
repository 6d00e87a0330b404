/*
 * Moves one checkinCounters call on IXServicePortIF through an IxDataStream and replays it on a
 * target. The client info, a CounterInfo array and unlockZ travel with the exception text, in the
 * same order for read and write. execute passes them to checkinCounters, stores any exception as
 * text and then clears all three arguments.
 */
using System;

namespace JalteTia.IndexServer {
	/// <summary>
	/// Represents a method call on the interface IXServicePortIF.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckinCounters : IxDataStream.Method {

		/// <exclude />
		internal ClientInfo ci;

		/// <exclude />
		internal CounterInfo[] counterInfos;

		/// <exclude />
		internal LockZ unlockZ;

		/// <exclude />
		internal string ixdatastreamMethodException;

		/// <exclude />
		public override object createObject() {

			return new IxDataStreamMethodIXServicePortIFCheckinCounters();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new IxDataStreamMethodIXServicePortIFCheckinCounters[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			IxDataStreamMethodIXServicePortIFCheckinCounters u = (IxDataStreamMethodIXServicePortIFCheckinCounters)obj;
			u.ci = (ClientInfo)strm.readObject();
			// The array goes through readArrayObject, not readObject, and must match
			// writeArrayObject on the other side to stay in step.
			u.counterInfos = (CounterInfo[])strm.readArrayObject();
			u.unlockZ = (LockZ)strm.readObject();
			u.ixdatastreamMethodException = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			IxDataStreamMethodIXServicePortIFCheckinCounters u = (IxDataStreamMethodIXServicePortIFCheckinCounters)obj;
			strm.writeObject(u.ci);
			strm.writeArrayObject(u.counterInfos);
			strm.writeObject(u.unlockZ);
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
				// A failed cast of the target is caught below like any other error.
				ti.checkinCounters(ci, counterInfos, unlockZ);
			}
			catch (System.Exception cause) {
				ixdatastreamMethodException = cause.ToString();
			}
			finally {
				ci = null;
				counterInfos = null;
				unlockZ = null;
			}

		}
	}
}

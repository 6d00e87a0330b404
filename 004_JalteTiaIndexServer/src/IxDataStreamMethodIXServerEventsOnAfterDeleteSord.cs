/*
 * Moves one onAfterDeleteSord call on IXServerEvents through an IxDataStream and replays it on a
 * target. The context, parent sord, sord, unlockZ, delete options and ret travel as arguments. The
 * call has no result, so only the exception text is added. read and write walk the fields in the
 * same order, and execute clears the references once the call is done.
 */
using System;

namespace JalteTia.IndexServer {
	/// <summary>
	/// Represents a method call on the interface IXServerEvents.
	/// </summary>
	internal class IxDataStreamMethodIXServerEventsOnAfterDeleteSord : IxDataStream.Method {

		/// <exclude />
		internal IXServerEventsContext ec;

		/// <exclude />
		internal Sord parentSord;

		/// <exclude />
		internal Sord sord;

		/// <exclude />
		internal LockZ unlockZ;

		/// <exclude />
		internal DeleteOptions delOpts;

		/// <exclude />
		internal bool ret;

		/// <exclude />
		internal string ixdatastreamMethodException;

		/// <exclude />
		public override object createObject() {

			return new IxDataStreamMethodIXServerEventsOnAfterDeleteSord();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new IxDataStreamMethodIXServerEventsOnAfterDeleteSord[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			IxDataStreamMethodIXServerEventsOnAfterDeleteSord u = (IxDataStreamMethodIXServerEventsOnAfterDeleteSord)obj;
			u.ec = (IXServerEventsContext)strm.readObject();
			u.parentSord = (Sord)strm.readObject();
			u.sord = (Sord)strm.readObject();
			u.unlockZ = (LockZ)strm.readObject();
			u.delOpts = (DeleteOptions)strm.readObject();
			// ret is an argument passed into onAfterDeleteSord, not a value the call returns.
			u.ret = strm.readBoolean();
			u.ixdatastreamMethodException = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			IxDataStreamMethodIXServerEventsOnAfterDeleteSord u = (IxDataStreamMethodIXServerEventsOnAfterDeleteSord)obj;
			strm.writeObject(u.ec);
			strm.writeObject(u.parentSord);
			strm.writeObject(u.sord);
			strm.writeObject(u.unlockZ);
			strm.writeObject(u.delOpts);
			strm.writeBoolean(u.ret);
			strm.writeString(u.ixdatastreamMethodException);

		}

		/// <exclude />
		public override string getInterfaceName() {

			return "IXServerEvents";

		}

		/// <exclude />
		public override void execute(object targetInterface) {

			try {
				IXServerEvents ti = (IXServerEvents)targetInterface;
				ti.onAfterDeleteSord(ec, parentSord, sord, unlockZ, delOpts, ret);
			}
			catch (System.Exception cause) {
				// Any failure, including a bad cast of the target, is kept as its ToString text
				// instead of propagating.
				ixdatastreamMethodException = cause.ToString();
			}
			finally {
				// ret is a bool and is not reset, so a write after execute still carries it.
				ec = null;
				parentSord = null;
				sord = null;
				unlockZ = null;
				delOpts = null;
			}

		}
	}
}

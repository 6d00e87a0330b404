/*
 * Moves one onBeforeCheckinDocEnd call on IXServerEvents through an IxDataStream and replays it on
 * a target. Seven arguments travel with it: the context, the sord, sordDB, the parent sord, the
 * document, sordZ and unlockZ. The exception text follows them, and there is no return value. read
 * must mirror write field for field, and execute nulls every argument after the call so only the
 * exception text remains set.
 */
using System;

namespace JalteTia.IndexServer {
	/// <summary>
	/// Represents a method call on the interface IXServerEvents.
	/// </summary>
	internal class IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd : IxDataStream.Method {

		/// <exclude />
		internal IXServerEventsContext ec;

		/// <exclude />
		internal Sord sord;

		/// <exclude />
		internal Sord sordDB;

		/// <exclude />
		internal Sord parentSord;

		/// <exclude />
		internal Document doc;

		/// <exclude />
		internal SordZ sordZ;

		/// <exclude />
		internal LockZ unlockZ;

		/// <exclude />
		internal string ixdatastreamMethodException;

		/// <exclude />
		public override object createObject() {

			return new IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			// The order sord, sordDB, parentSord must match write; all three are Sord, so a swap
			// would pass the casts unnoticed.
			IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd u = (IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd)obj;
			u.ec = (IXServerEventsContext)strm.readObject();
			u.sord = (Sord)strm.readObject();
			u.sordDB = (Sord)strm.readObject();
			u.parentSord = (Sord)strm.readObject();
			u.doc = (Document)strm.readObject();
			u.sordZ = (SordZ)strm.readObject();
			u.unlockZ = (LockZ)strm.readObject();
			u.ixdatastreamMethodException = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd u = (IxDataStreamMethodIXServerEventsOnBeforeCheckinDocEnd)obj;
			strm.writeObject(u.ec);
			strm.writeObject(u.sord);
			strm.writeObject(u.sordDB);
			strm.writeObject(u.parentSord);
			strm.writeObject(u.doc);
			strm.writeObject(u.sordZ);
			strm.writeObject(u.unlockZ);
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
				// The call returns nothing; its only output is an exception, if one occurs.
				ti.onBeforeCheckinDocEnd(ec, sord, sordDB, parentSord, doc, sordZ, unlockZ);
			}
			catch (System.Exception cause) {
				ixdatastreamMethodException = cause.ToString();
			}
			finally {
				// Clearing happens even when the call throws, since it sits in finally.
				ec = null;
				sord = null;
				sordDB = null;
				parentSord = null;
				doc = null;
				sordZ = null;
				unlockZ = null;
			}

		}
	}
}

/*
 * Moves one hasMethod call on IXServerEvents through an IxDataStream and runs it on a target.
 * write emits the context, method name, boolean result and exception text, and read fills an
 * instance from createObject in exactly that order. execute makes the call, keeps the result or
 * the exception text, and then drops its inputs.
 */
using System;

namespace JalteTia.IndexServer {
	/// <summary>
	/// Represents a method call on the interface IXServerEvents.
	/// </summary>
	internal class IxDataStreamMethodIXServerEventsHasMethod : IxDataStream.Method {

		/// <exclude />
		internal IXServerEventsContext ec;

		/// <exclude />
		internal string methodName;

		/// <exclude />
		internal bool ixdatastreamMethodReturn;

		/// <exclude />
		internal string ixdatastreamMethodException;

		/// <exclude />
		public override object createObject() {

			return new IxDataStreamMethodIXServerEventsHasMethod();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new IxDataStreamMethodIXServerEventsHasMethod[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			// Field order here must match write line for line, or every later field is misread.
			IxDataStreamMethodIXServerEventsHasMethod u = (IxDataStreamMethodIXServerEventsHasMethod)obj;
			u.ec = (IXServerEventsContext)strm.readObject();
			u.methodName = strm.readString();
			u.ixdatastreamMethodReturn = strm.readBoolean();
			u.ixdatastreamMethodException = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			IxDataStreamMethodIXServerEventsHasMethod u = (IxDataStreamMethodIXServerEventsHasMethod)obj;
			strm.writeObject(u.ec);
			strm.writeString(u.methodName);
			strm.writeBoolean(u.ixdatastreamMethodReturn);
			strm.writeString(u.ixdatastreamMethodException);

		}

		/// <exclude />
		public override string getInterfaceName() {

			return "IXServerEvents";

		}

		/// <exclude />
		public override void execute(object targetInterface) {

			// The cast is inside the try, so a target of the wrong type also ends up as exception
			// text.
			try {
				IXServerEvents ti = (IXServerEvents)targetInterface;
				ixdatastreamMethodReturn = ti.hasMethod(ec, methodName);
			}
			catch (System.Exception cause) {
				ixdatastreamMethodException = cause.ToString();
			}
			finally {
				ec = null;
				methodName = null;
			}

		}
	}
}

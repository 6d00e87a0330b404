/*
 * Carries one call of executeRegisteredFunction on an IXServerEvents target through an
 * IxDataStream. read and write handle the same five fields in the same order, so a field added to
 * one must go into the other at the same place. execute casts the target, makes the call, keeps
 * its result or the exception text, and then clears the three arguments.
 */
namespace JalteTia.IndexServer
{
	internal class IxDataStreamMethodIXServerEventsExecuteRegisteredFunction : IxDataStream.Method
	{
		internal IXServerEventsContext ec;
		internal string functionName;
		internal Any any;
		internal Any ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServerEventsExecuteRegisteredFunction();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServerEventsExecuteRegisteredFunction[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServerEventsExecuteRegisteredFunction obj_ = (IxDataStreamMethodIXServerEventsExecuteRegisteredFunction) obj;
			obj_.ec = (IXServerEventsContext) strm.readObject();
			obj_.functionName = strm.readString();
			obj_.any = (Any) strm.readObject();
			obj_.ixdatastreamMethodReturn = (Any) strm.readObject();
			// The exception text is streamed as a plain string after the return value, and execute
			// sets it only when the call throws.
			obj_.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServerEventsExecuteRegisteredFunction obj_ = (IxDataStreamMethodIXServerEventsExecuteRegisteredFunction) obj;
			strm.writeObject((object) obj_.ec);
			strm.writeString(obj_.functionName);
			strm.writeObject((object) obj_.any);
			strm.writeObject((object) obj_.ixdatastreamMethodReturn);
			strm.writeString(obj_.ixdatastreamMethodException);
		}
		public override string getInterfaceName()
		{
			return "IXServerEvents";
		}
		public override void execute(object targetInterface)
		{
			try
			{
				IXServerEvents targetInterface_ = (IXServerEvents) targetInterface;
				{
					ixdatastreamMethodReturn = targetInterface_.executeRegisteredFunction(ec, functionName, any);
				}
			}
			catch (System.Exception exception)
			{
				{
					// Any exception, including a failed cast of the target, ends up here as text,
					// and the return field then keeps its previous value.
					ixdatastreamMethodException = exception.ToString();
				}
			}
			finally
			{
				// Runs whether or not the call threw, so after execute only the return and
				// exception fields hold data.
				ec = default(IXServerEventsContext);
				functionName = default(string);
				any = default(Any);
			}
		}
	}
}

/*
 * Holds one getAppInfo call so it can cross an IxDataStream. write and read move the context, the
 * returned string and the exception text in one order, and execute runs the call on a target,
 * keeping either its result or the error text.
 */
using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServerEventsGetAppInfo : IxDataStream.Method {
	internal IXServerEventsContext ec;
	internal string ixdatastreamMethodReturn;
	internal string ixdatastreamMethodException;
	public override object createObject() {
		return new IxDataStreamMethodIXServerEventsGetAppInfo();
	}
	public override object createArray(int size) {
		return new IxDataStreamMethodIXServerEventsGetAppInfo[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		IxDataStreamMethodIXServerEventsGetAppInfo v = (IxDataStreamMethodIXServerEventsGetAppInfo)obj;
		// Read order mirrors write exactly; swapping two lines misaligns every later field.
		v.ec = (IXServerEventsContext)strm.readObject();
		v.ixdatastreamMethodReturn = strm.readString();
		v.ixdatastreamMethodException = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		IxDataStreamMethodIXServerEventsGetAppInfo v = (IxDataStreamMethodIXServerEventsGetAppInfo)obj;
		strm.writeObject(v.ec);
		strm.writeString(v.ixdatastreamMethodReturn);
		strm.writeString(v.ixdatastreamMethodException);
	}
	public override string getInterfaceName() {
		return "IXServerEvents";
	}
	public override void execute(object targetInterface) {
		try {
			IXServerEvents v = (IXServerEvents)targetInterface;
			ixdatastreamMethodReturn = v.getAppInfo(ec);
		} catch (Exception e) {
			ixdatastreamMethodException = e.ToString();
		} finally {
			// Clears the argument so only the result and error text are kept after the call.
			ec = null;
		}
	}
}
}

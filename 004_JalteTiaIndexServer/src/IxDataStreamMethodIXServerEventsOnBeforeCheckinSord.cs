/*
 * Carries one onBeforeCheckinSord event across an IxDataStream. read and write move the context,
 * three Sord objects, the SordZ, the LockZ and the exception text in one order, and execute hands
 * the five arguments to the target. No return value is stored, so the exception text is the only
 * outcome kept.
 */
using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServerEventsOnBeforeCheckinSord : IxDataStream.Method {
	internal IXServerEventsContext ec;
	internal Sord sord;
	internal Sord sordDB;
	internal Sord parentSord;
	internal SordZ sordZ;
	internal LockZ unlockZ;
	internal string ixdatastreamMethodException;
	public override object createObject() {
		return new IxDataStreamMethodIXServerEventsOnBeforeCheckinSord();
	}
	public override object createArray(int size) {
		return new IxDataStreamMethodIXServerEventsOnBeforeCheckinSord[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		IxDataStreamMethodIXServerEventsOnBeforeCheckinSord v = (IxDataStreamMethodIXServerEventsOnBeforeCheckinSord)obj;
		// Each field is read at the same position write gives it; the exception string comes last.
		v.ec = (IXServerEventsContext)strm.readObject();
		v.sord = (Sord)strm.readObject();
		v.sordDB = (Sord)strm.readObject();
		v.parentSord = (Sord)strm.readObject();
		v.sordZ = (SordZ)strm.readObject();
		v.unlockZ = (LockZ)strm.readObject();
		v.ixdatastreamMethodException = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		IxDataStreamMethodIXServerEventsOnBeforeCheckinSord v = (IxDataStreamMethodIXServerEventsOnBeforeCheckinSord)obj;
		strm.writeObject(v.ec);
		strm.writeObject(v.sord);
		strm.writeObject(v.sordDB);
		strm.writeObject(v.parentSord);
		strm.writeObject(v.sordZ);
		strm.writeObject(v.unlockZ);
		strm.writeString(v.ixdatastreamMethodException);
	}
	public override string getInterfaceName() {
		return "IXServerEvents";
	}
	public override void execute(object targetInterface) {
		try {
			IXServerEvents v = (IXServerEvents)targetInterface;
			v.onBeforeCheckinSord(ec, sord, sordDB, parentSord, sordZ, unlockZ);
		} catch (Exception e) {
			// Any failure, even a failed cast of the target, is stored as text rather than leaving
			// execute.
			ixdatastreamMethodException = e.ToString();
		} finally {
			// Every argument is dropped after the call, whether or not it threw.
			ec = null;
			sord = null;
			sordDB = null;
			parentSord = null;
			sordZ = null;
			unlockZ = null;
		}
	}
}
}

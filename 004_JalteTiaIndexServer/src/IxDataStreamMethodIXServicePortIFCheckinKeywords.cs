/*
 * Carries one checkinKeywords call across an IxDataStream. Client info, an array of Keyword
 * objects and a LockZ go in, and only error text comes back, as there is no return field. read and
 * write share one field order.
 */
using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFCheckinKeywords : IxDataStream.Method {
	internal ClientInfo ci;
	internal Keyword[] kws;
	internal LockZ unlockZ;
	internal string ixdatastreamMethodException;
	public override object createObject() {
		return new IxDataStreamMethodIXServicePortIFCheckinKeywords();
	}
	public override object createArray(int size) {
		return new IxDataStreamMethodIXServicePortIFCheckinKeywords[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		IxDataStreamMethodIXServicePortIFCheckinKeywords v = (IxDataStreamMethodIXServicePortIFCheckinKeywords)obj;
		v.ci = (ClientInfo)strm.readObject();
		// The keywords go through the array-object calls, so write must use writeArrayObject at
		// the same position.
		v.kws = (Keyword[])strm.readArrayObject();
		v.unlockZ = (LockZ)strm.readObject();
		v.ixdatastreamMethodException = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		IxDataStreamMethodIXServicePortIFCheckinKeywords v = (IxDataStreamMethodIXServicePortIFCheckinKeywords)obj;
		strm.writeObject(v.ci);
		strm.writeArrayObject(v.kws);
		strm.writeObject(v.unlockZ);
		strm.writeString(v.ixdatastreamMethodException);
	}
	public override string getInterfaceName() {
		return "IXServicePortIF";
	}
	public override void execute(object targetInterface) {
		try {
			IXServicePortIF v = (IXServicePortIF)targetInterface;
			v.checkinKeywords(ci, kws, unlockZ);
		} catch (Exception e) {
			ixdatastreamMethodException = e.ToString();
		} finally {
			// Arguments are released after the call; ixdatastreamMethodException alone survives
			// for writing back.
			ci = null;
			kws = null;
			unlockZ = null;
		}
	}
}
}

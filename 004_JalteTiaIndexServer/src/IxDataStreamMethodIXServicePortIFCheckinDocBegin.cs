/*
 * Carries one checkinDocBegin call across an IxDataStream. The client info and document go in, a
 * Document comes back, and failures travel as text. read and write share one field order, and
 * execute fills either the return or the exception field.
 */
using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFCheckinDocBegin : IxDataStream.Method {
	internal ClientInfo ci;
	internal Document document;
	internal Document ixdatastreamMethodReturn;
	internal string ixdatastreamMethodException;
	public override object createObject() {
		return new IxDataStreamMethodIXServicePortIFCheckinDocBegin();
	}
	public override object createArray(int size) {
		return new IxDataStreamMethodIXServicePortIFCheckinDocBegin[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		IxDataStreamMethodIXServicePortIFCheckinDocBegin v = (IxDataStreamMethodIXServicePortIFCheckinDocBegin)obj;
		v.ci = (ClientInfo)strm.readObject();
		v.document = (Document)strm.readObject();
		// The return Document sits after the arguments and before the exception text, matching
		// write.
		v.ixdatastreamMethodReturn = (Document)strm.readObject();
		v.ixdatastreamMethodException = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		IxDataStreamMethodIXServicePortIFCheckinDocBegin v = (IxDataStreamMethodIXServicePortIFCheckinDocBegin)obj;
		strm.writeObject(v.ci);
		strm.writeObject(v.document);
		strm.writeObject(v.ixdatastreamMethodReturn);
		strm.writeString(v.ixdatastreamMethodException);
	}
	public override string getInterfaceName() {
		return "IXServicePortIF";
	}
	public override void execute(object targetInterface) {
		try {
			IXServicePortIF v = (IXServicePortIF)targetInterface;
			ixdatastreamMethodReturn = v.checkinDocBegin(ci, document);
		} catch (Exception e) {
			ixdatastreamMethodException = e.ToString();
		} finally {
			// Only the arguments are cleared; the returned Document and any error text stay to be
			// written back.
			ci = null;
			document = null;
		}
	}
}
}

/*
 * Carries one testAdapter call across an IxDataStream. Client info, a string fn and a string array
 * go in, a string array comes back, and failures travel as text. read and write share one field
 * order, and execute fills either the return or the exception field.
 */
using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFTestAdapter : IxDataStream.Method {
	internal ClientInfo ci;
	internal string fn;
	/// <summary>
	/// Prefixed with @ because params is a C# keyword; the field's name is params.
	/// </summary>
	internal string[] @params;
	internal string[] ixdatastreamMethodReturn;
	internal string ixdatastreamMethodException;
	public override object createObject() {
		return new IxDataStreamMethodIXServicePortIFTestAdapter();
	}
	public override object createArray(int size) {
		return new IxDataStreamMethodIXServicePortIFTestAdapter[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		IxDataStreamMethodIXServicePortIFTestAdapter v = (IxDataStreamMethodIXServicePortIFTestAdapter)obj;
		v.ci = (ClientInfo)strm.readObject();
		v.fn = strm.readString();
		// Both string arrays use readArrayString, and their order here must mirror write.
		v.@params = strm.readArrayString();
		v.ixdatastreamMethodReturn = strm.readArrayString();
		v.ixdatastreamMethodException = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		IxDataStreamMethodIXServicePortIFTestAdapter v = (IxDataStreamMethodIXServicePortIFTestAdapter)obj;
		strm.writeObject(v.ci);
		strm.writeString(v.fn);
		strm.writeArrayString(v.@params);
		strm.writeArrayString(v.ixdatastreamMethodReturn);
		strm.writeString(v.ixdatastreamMethodException);
	}
	public override string getInterfaceName() {
		return "IXServicePortIF";
	}
	public override void execute(object targetInterface) {
		try {
			IXServicePortIF v = (IXServicePortIF)targetInterface;
			ixdatastreamMethodReturn = v.testAdapter(ci, fn, @params);
		} catch (Exception e) {
			ixdatastreamMethodException = e.ToString();
		} finally {
			// Inputs are cleared after the call, even when it threw.
			ci = null;
			fn = null;
			@params = null;
		}
	}
}
}

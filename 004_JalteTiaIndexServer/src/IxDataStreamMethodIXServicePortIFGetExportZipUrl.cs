/*
 * Wraps a getExportZipUrl call on IXServicePortIF: client info and an export id go out, and a
 * string result or exception text comes back. Apart from the client info object, every field is a
 * string. read and write therefore do one readObject/writeObject followed by three
 * readString/writeString steps, in matching order. execute stores the returned string, records a
 * failure as text, and then clears both arguments, so the object holds only result and error.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFGetExportZipUrl : IxDataStream.Method {

		internal ClientInfo ci;
		internal string exportId;
		internal string ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFGetExportZipUrl();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFGetExportZipUrl[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFGetExportZipUrl m = (IxDataStreamMethodIXServicePortIFGetExportZipUrl) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.exportId = strm.readString();
			m.ixdatastreamMethodReturn = strm.readString();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFGetExportZipUrl m = (IxDataStreamMethodIXServicePortIFGetExportZipUrl) obj;
			strm.writeObject(m.ci);
			strm.writeString(m.exportId);
			strm.writeString(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		public override string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		public override void execute(Object targetInterface)
		{
			try {
				IXServicePortIF a = (IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn = a.getExportZipUrl(ci, exportId);
			} catch (System.Exception e) {
				ixdatastreamMethodException = e.ToString();
			} finally {
			ci = null;
			exportId = null;
			}
		}
	}
}

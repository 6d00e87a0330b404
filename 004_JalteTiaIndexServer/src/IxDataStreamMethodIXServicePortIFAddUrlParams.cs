/*
 * Wraps one addUrlParams call on IXServicePortIF as a serializable object. The fields hold the
 * client info, url and UrlParams arguments, plus the string result and the exception text. write
 * emits the fields in a fixed order, and read must consume them in exactly that order, since
 * nothing but position identifies a field. execute runs the call against the target and then drops
 * the argument references, so only result and error remain to send back.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFAddUrlParams : IxDataStream.Method {

		internal ClientInfo ci;
		internal string url;
		internal UrlParams @params;
		internal string ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFAddUrlParams();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFAddUrlParams[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFAddUrlParams m = (IxDataStreamMethodIXServicePortIFAddUrlParams) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.url = strm.readString();
			m.@params = (UrlParams) strm.readObject();
			m.ixdatastreamMethodReturn = strm.readString();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFAddUrlParams m = (IxDataStreamMethodIXServicePortIFAddUrlParams) obj;
			strm.writeObject(m.ci);
			strm.writeString(m.url);
			strm.writeObject(m.@params);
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
				ixdatastreamMethodReturn = a.addUrlParams(ci, url, @params);
			} catch (System.Exception e) {
				// The exception is not rethrown: a failure travels back only as this text, and the
				// return field keeps whatever it held before.
				ixdatastreamMethodException = e.ToString();
			} finally {
			ci = null;
			url = null;
			@params = null;
			}
		}
	}
}

/*
 * Wraps a setSessionOptions call on IXServicePortIF: client info and a SessionOptions object go
 * out. Because the call returns nothing, only exception text can come back. read and write keep
 * the same three-field order. execute applies the options through the target interface, captures
 * any exception as its ToString text, and clears both arguments in finally, whether or not the
 * call succeeded.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFSetSessionOptions : IxDataStream.Method {

		internal ClientInfo ci;
		internal SessionOptions opts;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFSetSessionOptions();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFSetSessionOptions[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFSetSessionOptions m = (IxDataStreamMethodIXServicePortIFSetSessionOptions) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.opts = (SessionOptions) strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFSetSessionOptions m = (IxDataStreamMethodIXServicePortIFSetSessionOptions) obj;
			strm.writeObject(m.ci);
			strm.writeObject(m.opts);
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
				a.setSessionOptions(ci, opts);
			} catch (System.Exception e) {
				ixdatastreamMethodException = e.ToString();
			} finally {
			ci = null;
			opts = null;
			}
		}
	}
}

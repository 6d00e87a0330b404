/*
 * Wraps a closeEventBus call on IXServicePortIF: client info and a bus id go out, and only
 * exception text can come back, because the call returns nothing. The bus id is a long, so read
 * and write use readLong/writeLong at that position to keep the field order in step. execute runs
 * the call, captures a failure as its ToString text, and then drops the client info while keeping
 * busId.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFCloseEventBus : IxDataStream.Method {

		internal ClientInfo ci;
		internal long busId;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCloseEventBus();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCloseEventBus[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCloseEventBus m = (IxDataStreamMethodIXServicePortIFCloseEventBus) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.busId = strm.readLong();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCloseEventBus m = (IxDataStreamMethodIXServicePortIFCloseEventBus) obj;
			strm.writeObject(m.ci);
			strm.writeLong(m.busId);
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
				a.closeEventBus(ci, busId);
			} catch (System.Exception e) {
				ixdatastreamMethodException = e.ToString();
			} finally {
			ci = null;
			}
		}
	}
}

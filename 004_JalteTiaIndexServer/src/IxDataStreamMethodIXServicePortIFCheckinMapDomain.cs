/*
 * Wraps a checkinMapDomain call on IXServicePortIF so it can be serialized. Client info, the
 * MapDomain and an unlock LockZ travel out, and exception text is the only thing that can come
 * back. read and write share one field order, which must stay identical on both sides. execute
 * invokes the call, turns any exception into its ToString text, and then nulls all three
 * arguments, so the object carries no payload besides the error.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFCheckinMapDomain : IxDataStream.Method {

		internal ClientInfo ci;
		internal MapDomain mapDomain;
		internal LockZ unlockZ;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckinMapDomain();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckinMapDomain[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckinMapDomain m = (IxDataStreamMethodIXServicePortIFCheckinMapDomain) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.mapDomain = (MapDomain) strm.readObject();
			m.unlockZ = (LockZ) strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckinMapDomain m = (IxDataStreamMethodIXServicePortIFCheckinMapDomain) obj;
			strm.writeObject(m.ci);
			strm.writeObject(m.mapDomain);
			strm.writeObject(m.unlockZ);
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
				a.checkinMapDomain(ci, mapDomain, unlockZ);
			} catch (System.Exception e) {
				ixdatastreamMethodException = e.ToString();
			} finally {
			ci = null;
			mapDomain = null;
			unlockZ = null;
			}
		}
	}
}

/*
 * Wraps a findNextTasks call on IXServicePortIF. Client info, a search id and two ints, idx and
 * max, go out, and a FindResult or exception text comes back in the same object. read and write
 * keep the fields in one order, with the ints read and written through readInt/writeInt. execute
 * stores the result, converts any exception to its ToString text instead of throwing, and clears
 * the client info and the search id.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFFindNextTasks : IxDataStream.Method {

		internal ClientInfo ci;
		internal string searchId;
		internal int idx;
		internal int max;
		internal FindResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFFindNextTasks();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFFindNextTasks[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindNextTasks m = (IxDataStreamMethodIXServicePortIFFindNextTasks) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.searchId = strm.readString();
			m.idx = strm.readInt();
			m.max = strm.readInt();
			m.ixdatastreamMethodReturn = (FindResult) strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindNextTasks m = (IxDataStreamMethodIXServicePortIFFindNextTasks) obj;
			strm.writeObject(m.ci);
			strm.writeString(m.searchId);
			strm.writeInt(m.idx);
			strm.writeInt(m.max);
			strm.writeObject(m.ixdatastreamMethodReturn);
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
				ixdatastreamMethodReturn = a.findNextTasks(ci, searchId, idx, max);
			} catch (System.Exception e) {
				ixdatastreamMethodException = e.ToString();
			} finally {
			// idx and max are value fields and survive this cleanup, so they are serialized again
			// with the reply.
			ci = null;
			searchId = null;
			}
		}
	}
}

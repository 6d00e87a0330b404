/*
 * Wraps a processFindResult call on IXServicePortIF: client info, a search id and a ProcessInfo go
 * out, and a JobState or exception text comes back. read and write must keep the field order
 * identical, since each value is read by position alone. execute casts the target and stores the
 * JobState. It catches any exception into its ToString text so nothing propagates out of execute,
 * and finally nulls all three arguments.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFProcessFindResult : IxDataStream.Method {

		internal ClientInfo ci;
		internal string searchId;
		internal ProcessInfo procInfo;
		internal JobState ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFProcessFindResult();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFProcessFindResult[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFProcessFindResult m = (IxDataStreamMethodIXServicePortIFProcessFindResult) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.searchId = strm.readString();
			m.procInfo = (ProcessInfo) strm.readObject();
			m.ixdatastreamMethodReturn = (JobState) strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFProcessFindResult m = (IxDataStreamMethodIXServicePortIFProcessFindResult) obj;
			strm.writeObject(m.ci);
			strm.writeString(m.searchId);
			strm.writeObject(m.procInfo);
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
				ixdatastreamMethodReturn = a.processFindResult(ci, searchId, procInfo);
			} catch (System.Exception e) {
				// When the call throws, ixdatastreamMethodReturn keeps whatever value it had
				// before execute ran.
				ixdatastreamMethodException = e.ToString();
			} finally {
			ci = null;
			searchId = null;
			procInfo = null;
			}
		}
	}
}

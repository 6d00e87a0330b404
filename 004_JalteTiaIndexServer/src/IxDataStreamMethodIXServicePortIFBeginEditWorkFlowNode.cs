/*
 * Wraps a beginEditWorkFlowNode call on IXServicePortIF for transport. The flow id, node id,
 * client info and LockZ go in, and a WFEditNode result or exception text comes back in the same
 * object. read and write walk the fields in one shared order, ints through readInt/writeInt and
 * objects through readObject/writeObject. execute casts the target to IXServicePortIF, stores the
 * result, and records a failure as text rather than letting it escape.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode : IxDataStream.Method {

		internal ClientInfo ci;
		internal int nFlowId;
		internal int nNodeId;
		internal LockZ lockZ;
		internal WFEditNode ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode m = (IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.nFlowId = strm.readInt();
			m.nNodeId = strm.readInt();
			m.lockZ = (LockZ) strm.readObject();
			m.ixdatastreamMethodReturn = (WFEditNode) strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode m = (IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode) obj;
			strm.writeObject(m.ci);
			strm.writeInt(m.nFlowId);
			strm.writeInt(m.nNodeId);
			strm.writeObject(m.lockZ);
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
				ixdatastreamMethodReturn = a.beginEditWorkFlowNode(ci, nFlowId, nNodeId, lockZ);
			} catch (System.Exception e) {
				ixdatastreamMethodException = e.ToString();
			} finally {
			// Only reference arguments are cleared; nFlowId and nNodeId are ints, so their values
			// stay in the object.
			ci = null;
			lockZ = null;
			}
		}
	}
}

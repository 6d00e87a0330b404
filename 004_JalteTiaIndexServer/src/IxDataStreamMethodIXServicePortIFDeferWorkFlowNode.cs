/*
 * Carries one deferWorkFlowNode call over an IxDataStream; the call returns nothing, so besides
 * the inputs (client info, flow id, node number, a delay date string and a LockZ) the only output
 * is an exception text set by execute.
 */
using System;


namespace JalteTia.IndexServer
{
	/* package-private*/ class IxDataStreamMethodIXServicePortIFDeferWorkFlowNode: IxDataStream.Method
	{
		internal ClientInfo ci;
		internal String flowId;
		internal int nodeId;
		internal String userDelayDateIso;
		internal LockZ lockZ;
		
		internal String ixdatastreamMethodException;
		
		public override Object createObject()
		{
		    return new IxDataStreamMethodIXServicePortIFDeferWorkFlowNode();
		}
		
		public override Object createArray( int size )
		{
		    return new IxDataStreamMethodIXServicePortIFDeferWorkFlowNode[size];
		}
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    IxDataStreamMethodIXServicePortIFDeferWorkFlowNode o =
			(IxDataStreamMethodIXServicePortIFDeferWorkFlowNode) obj;
		    o.ci = (ClientInfo) strm.readObject();
		    o.flowId = strm.readString();
		    // nodeId is the only int and sits between two strings, so it must use readInt here and
		    // writeInt at the same place in write.
		    o.nodeId = strm.readInt();
		    o.userDelayDateIso = strm.readString();
		    o.lockZ = (LockZ) strm.readObject();
		    o.ixdatastreamMethodException = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    IxDataStreamMethodIXServicePortIFDeferWorkFlowNode o =
			(IxDataStreamMethodIXServicePortIFDeferWorkFlowNode) obj;
		    strm.writeObject((Object)o.ci);
		    strm.writeString(o.flowId);
		    strm.writeInt(o.nodeId);
		    strm.writeString(o.userDelayDateIso);
		    strm.writeObject((Object)o.lockZ);
		    strm.writeString(o.ixdatastreamMethodException);
		}
		
		public override System.String getInterfaceName()
		{ return "IXServicePortIF"; }
		
		public override void execute(Object targetInterface)
		{
		    try
		    {
			IXServicePortIF x = 
			    (IXServicePortIF) targetInterface;
			// Exceptions, including a failed cast, are caught and kept as ToString text rather
			// than thrown to the caller.
			x.deferWorkFlowNode( ci, flowId, nodeId, userDelayDateIso, lockZ );
		    }
		    catch( System.Exception ex )
		    {
			ixdatastreamMethodException = ex.ToString();
		    }
		    finally {
			// nodeId is a value type and is left as it is; the reference inputs are nulled.
			ci=null; flowId = null; userDelayDateIso = null; lockZ = null;
		    }
		}
	}
}

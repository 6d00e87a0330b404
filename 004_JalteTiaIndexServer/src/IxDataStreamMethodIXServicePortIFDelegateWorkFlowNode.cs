/*
 * Carries one delegateWorkFlowNode call over an IxDataStream: client info, a WFDelegateNodeInfo
 * and a LockZ go in, and because the call returns nothing the exception text is the only output.
 */
using System;


namespace JalteTia.IndexServer
{
	/* package-private*/ class IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode: IxDataStream.Method
	{
		internal ClientInfo ci;
		internal WFDelegateNodeInfo delegateNodeInfo;
		internal LockZ lockZ;
		
		internal String ixdatastreamMethodException;
		
		/// <summary>
		/// The two factory overrides give the stream fresh empty instances and arrays of this type.
		/// </summary>
		public override Object createObject()
		{
		    return new IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode();
		}
		
		public override Object createArray( int size )
		{
		    return new IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode[size];
		}
		
		/// <summary>
		/// Four fields in write's order: the three inputs, then the exception text.
		/// </summary>
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode o =
			(IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode) obj;
		    o.ci = (ClientInfo) strm.readObject();
		    o.delegateNodeInfo = (WFDelegateNodeInfo) strm.readObject();
		    o.lockZ = (LockZ) strm.readObject();
		    o.ixdatastreamMethodException = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode o =
			(IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode) obj;
		    strm.writeObject((Object)o.ci);
		    strm.writeObject((Object)o.delegateNodeInfo);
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
			// On success ixdatastreamMethodException is left untouched; on any exception it
			// receives ex.ToString().
			x.delegateWorkFlowNode( ci, delegateNodeInfo, lockZ );
		    }
		    catch( System.Exception ex )
		    {
			ixdatastreamMethodException = ex.ToString();
		    }
		    finally {
			// Inputs are dropped in every case, so after execute the object holds only the
			// exception text.
			ci=null; delegateNodeInfo = null; lockZ = null;
		    }
		}
	}
}

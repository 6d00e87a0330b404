/*
 * Carries one collectMapDomains call over an IxDataStream: read and write move the client info,
 * the returned MapDomain array and an exception text in one fixed order, and execute runs the call
 * on a target cast to IXServicePortIF.
 */
using System;


namespace JalteTia.IndexServer
{
	/* package-private*/ class IxDataStreamMethodIXServicePortIFCollectMapDomains: IxDataStream.Method
	{
		internal ClientInfo ci;
		
		internal MapDomain[] ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;
		
		public override Object createObject()
		{
		    return new IxDataStreamMethodIXServicePortIFCollectMapDomains();
		}
		
		public override Object createArray( int size )
		{
		    return new IxDataStreamMethodIXServicePortIFCollectMapDomains[size];
		}
		
		/// <summary>
		/// The read order must match write exactly; a change on one side shifts every later field.
		/// </summary>
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    IxDataStreamMethodIXServicePortIFCollectMapDomains o =
			(IxDataStreamMethodIXServicePortIFCollectMapDomains) obj;
		    o.ci = (ClientInfo) strm.readObject();
		    o.ixdatastreamMethodReturn=(MapDomain[]) strm.readArrayObject();
		    o.ixdatastreamMethodException = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    IxDataStreamMethodIXServicePortIFCollectMapDomains o =
			(IxDataStreamMethodIXServicePortIFCollectMapDomains) obj;
		    strm.writeObject((Object)o.ci);
		    strm.writeArrayObject((Object[])o.ixdatastreamMethodReturn);
		    strm.writeString(o.ixdatastreamMethodException);
		}
		
		public override String getInterfaceName()
		{ return "IXServicePortIF"; }
		
		public override void execute(Object targetInterface)
		{
		    try
		    {
			// The cast sits inside the try, so a target of the wrong type also ends up as
			// exception text.
			IXServicePortIF x = 
			    (IXServicePortIF) targetInterface;
			ixdatastreamMethodReturn = x.collectMapDomains(ci);
		    }
		    catch( System.Exception ex )
		    {
			ixdatastreamMethodException = ex.ToString();
		    }
		    finally {
			// Cleared whether or not the call failed, leaving only the output fields set.
			ci=null;
		    }
		}
	}
}

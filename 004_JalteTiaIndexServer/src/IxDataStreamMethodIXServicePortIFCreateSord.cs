/*
 * Carries one createSord call over an IxDataStream: client info, parent id, mask id and an
 * EditInfoZ are the inputs, an EditInfo and an exception text are the outputs, and execute fills
 * one of the two outputs by calling the service on the given target.
 */
using System;


namespace JalteTia.IndexServer
{
	/* package-private*/ class IxDataStreamMethodIXServicePortIFCreateSord: IxDataStream.Method
	{
		internal ClientInfo ci;
		internal System.String parentId;
		internal System.String maskId;
		internal EditInfoZ editInfoZ;
		
		internal EditInfo ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;
		
		public override Object createObject()
		{
		    return new IxDataStreamMethodIXServicePortIFCreateSord();
		}
		
		public override Object createArray( int size )
		{
		    return new IxDataStreamMethodIXServicePortIFCreateSord[size];
		}
		
		/// <summary>
		/// All six fields are read in the order write sends them, inputs and outputs together with
		/// no direction marker, so both methods must change in step.
		/// </summary>
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    IxDataStreamMethodIXServicePortIFCreateSord o =
			(IxDataStreamMethodIXServicePortIFCreateSord) obj;
		    o.ci = (ClientInfo) strm.readObject();
                    o.parentId = strm.readString();
                    o.maskId = strm.readString();
                    o.editInfoZ = (EditInfoZ) strm.readObject();
		    o.ixdatastreamMethodReturn = (EditInfo) strm.readObject();
		    o.ixdatastreamMethodException = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    IxDataStreamMethodIXServicePortIFCreateSord o =
			(IxDataStreamMethodIXServicePortIFCreateSord) obj;
		    strm.writeObject((Object)o.ci);
                    strm.writeString(o.parentId);
                    strm.writeString(o.maskId);
                    strm.writeObject((Object)o.editInfoZ);
		    strm.writeObject((Object)o.ixdatastreamMethodReturn);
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
			// If createSord throws, ixdatastreamMethodReturn keeps its previous value and only the
			// exception text is set.
			ixdatastreamMethodReturn = x.createSord(ci, parentId, maskId, editInfoZ);
		    }
		    catch( System.Exception ex )
		    {
			ixdatastreamMethodException = ex.ToString();
		    }
		    finally {
			// All four inputs are released after each call, success or not.
			ci=null; parentId = null; maskId = null; editInfoZ = null;
		    }
		}
	}
}

using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeObjChangeC: IxDataStream.Serialize
	{
		public override object createObject()
			{ return new ObjChangeC(); }
		
		public override Object createArray( int size )
			{ return new ObjChangeC[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    ObjChangeC v = (ObjChangeC) obj;
		    v.lnObjId = strm.readInt();
		    v.lnParam2 = strm.readInt();
		    v.lnTStamp = strm.readInt();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    ObjChangeC v = (ObjChangeC) obj;
		    strm.writeInt(v.lnObjId);
		    strm.writeInt(v.lnParam2);
		    strm.writeInt(v.lnTStamp);
		}
	}
}

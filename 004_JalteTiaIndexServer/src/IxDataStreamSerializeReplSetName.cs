using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeReplSetName: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new ReplSetName(); }
		
		public override Object createArray( int size )
			{ return new ReplSetName[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    ReplSetName v = (ReplSetName) obj;
		    v.desc = strm.readString();
		    v.id = strm.readInt();
		    v.image = strm.readInt();
		    v.mobile = strm.readInt();
		    v.name = strm.readString();
		    v.TStamp = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    ReplSetName v = (ReplSetName) obj;
		    strm.writeString(v.desc);
		    strm.writeInt(v.id);
		    strm.writeInt(v.image);
		    strm.writeInt(v.mobile);
		    strm.writeString(v.name);
		    strm.writeString(v.TStamp);
		}
	}
}

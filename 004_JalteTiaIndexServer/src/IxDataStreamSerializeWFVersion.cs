using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeWFVersion: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new WFVersion(); }
		
		public override Object createArray( int size )
			{ return new WFVersion[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    WFVersion v = (WFVersion) obj;
		    v.comment = strm.readString();
		    if (strm.longVersion >= 7000000018L)
		    v.createDateIso = strm.readString();
		    v.id = strm.readInt();
		    if (strm.longVersion >= 7000000018L)
		    v.userId = strm.readInt();
		    if (strm.longVersion >= 7000000018L)
		    v.userName = strm.readString();
		    if (strm.longVersion >= 7000000018L)
		    v.version = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    WFVersion v = (WFVersion) obj;
		    strm.writeString(v.comment);
		    if (strm.longVersion >= 7000000018L)
		    strm.writeString(v.createDateIso);
		    strm.writeInt(v.id);
		    if (strm.longVersion >= 7000000018L)
		    strm.writeInt(v.userId);
		    if (strm.longVersion >= 7000000018L)
		    strm.writeString(v.userName);
		    if (strm.longVersion >= 7000000018L)
		    strm.writeString(v.version);
		}
	}
}

using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeWFTimeLimit: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new WFTimeLimit(); }
		
		public override Object createArray( int size )
			{ return new WFTimeLimit[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    WFTimeLimit v = (WFTimeLimit) obj;
		    if (strm.longVersion >= 7000000017L)
		    v.overTimeLimit = strm.readBoolean();
		    v.timeLimit = strm.readInt();
		    v.timeLimitIso = strm.readString();
		    v.userId = strm.readInt();
		    v.userName = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    WFTimeLimit v = (WFTimeLimit) obj;
		    if (strm.longVersion >= 7000000017L)
		    strm.writeBoolean(v.overTimeLimit);
		    strm.writeInt(v.timeLimit);
		    strm.writeString(v.timeLimitIso);
		    strm.writeInt(v.userId);
		    strm.writeString(v.userName);
		}
	}
}

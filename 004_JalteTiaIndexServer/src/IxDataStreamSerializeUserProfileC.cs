using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeUserProfileC: IxDataStream.Serialize
	{
		public override object createObject()
			{ return new UserProfileC(); }
		
		public override Object createArray( int size )
			{ return new UserProfileC[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    UserProfileC v = (UserProfileC) obj;
		    if (strm.longVersion >= 7000000036L)
		    v.lnKey = strm.readInt();
		    if (strm.longVersion >= 7000000036L)
		    v.lnValue = strm.readInt();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    UserProfileC v = (UserProfileC) obj;
		    if (strm.longVersion >= 7000000036L)
		    strm.writeInt(v.lnKey);
		    if (strm.longVersion >= 7000000036L)
		    strm.writeInt(v.lnValue);
		}
	}
}

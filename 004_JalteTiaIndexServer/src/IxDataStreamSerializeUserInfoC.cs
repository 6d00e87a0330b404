using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeUserInfoC: IxDataStream.Serialize
	{
		public override object createObject()
			{ return new UserInfoC(); }
		
		public override Object createArray( int size )
			{ return new UserInfoC[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    UserInfoC v = (UserInfoC) obj;
		    if (strm.longVersion >= 7000000012L)
		    v.GUID_ADMINISTRATOR = strm.readString();
		    if (strm.longVersion >= 7000000012L)
		    v.GUID_EVERYONE_GROUP = strm.readString();
		    if (strm.longVersion >= 6000103001L)
		    v.lnDesc = strm.readInt();
		    if (strm.longVersion >= 6000103001L)
		    v.lnName = strm.readInt();
		    if (strm.longVersion >= 6000103001L)
		    v.lnPwd = strm.readInt();
		    if (strm.longVersion >= 6000103001L)
		    v.lnUserProp = strm.readInt();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    UserInfoC v = (UserInfoC) obj;
		    if (strm.longVersion >= 7000000012L)
		    strm.writeString(v.GUID_ADMINISTRATOR);
		    if (strm.longVersion >= 7000000012L)
		    strm.writeString(v.GUID_EVERYONE_GROUP);
		    if (strm.longVersion >= 6000103001L)
		    strm.writeInt(v.lnDesc);
		    if (strm.longVersion >= 6000103001L)
		    strm.writeInt(v.lnName);
		    if (strm.longVersion >= 6000103001L)
		    strm.writeInt(v.lnPwd);
		    if (strm.longVersion >= 6000103001L)
		    strm.writeInt(v.lnUserProp);
		}
	}
}

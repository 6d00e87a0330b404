using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeSubsInfo: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new SubsInfo(); }
		
		public override Object createArray( int size )
			{ return new SubsInfo[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    SubsInfo v = (SubsInfo) obj;
		    v.active = strm.readBoolean();
		    v.inheritRights = strm.readBoolean();
		    v.subsId = strm.readInt();
		    v.subsName = strm.readString();
		    v.userId = strm.readInt();
		    v.userName = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    SubsInfo v = (SubsInfo) obj;
		    strm.writeBoolean(v.active);
		    strm.writeBoolean(v.inheritRights);
		    strm.writeInt(v.subsId);
		    strm.writeString(v.subsName);
		    strm.writeInt(v.userId);
		    strm.writeString(v.userName);
		}
	}
}

using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeKeywordList: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new KeywordList(); }
		
		public override Object createArray( int size )
			{ return new KeywordList[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    KeywordList v = (KeywordList) obj;
		    v.children = (Keyword[]) strm.readArrayObject();
		    v.deleted = strm.readBoolean();
		    v.guid = strm.readString();
		    v.id = strm.readString();
		    if (strm.longVersion >= 8000010004L)
		    v.lockId = strm.readInt();
		    v.tStamp = strm.readString();
		    v.userId = strm.readInt();
		    v.userName = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    KeywordList v = (KeywordList) obj;
		    strm.writeArrayObject((Object[])v.children);
		    strm.writeBoolean(v.deleted);
		    strm.writeString(v.guid);
		    strm.writeString(v.id);
		    if (strm.longVersion >= 8000010004L)
		    strm.writeInt(v.lockId);
		    strm.writeString(v.tStamp);
		    strm.writeInt(v.userId);
		    strm.writeString(v.userName);
		}
	}
}

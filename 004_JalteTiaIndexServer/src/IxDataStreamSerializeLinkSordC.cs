using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeLinkSordC: IxDataStream.Serialize
	{
		public override object createObject()
			{ return new LinkSordC(); }
		
		public override Object createArray( int size )
			{ return new LinkSordC[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    LinkSordC v = (LinkSordC) obj;
		    v.NOTHING = (LinkSordZ) strm.readObject();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    LinkSordC v = (LinkSordC) obj;
		    strm.writeObject((Object)v.NOTHING);
		}
	}
}

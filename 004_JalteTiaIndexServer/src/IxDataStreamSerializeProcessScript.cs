using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeProcessScript: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new ProcessScript(); }
		
		public override Object createArray( int size )
			{ return new ProcessScript[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    ProcessScript v = (ProcessScript) obj;
		    v.name = strm.readString();
		    v.processPostfix = strm.readBoolean();
		    v.tag = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    ProcessScript v = (ProcessScript) obj;
		    strm.writeString(v.name);
		    strm.writeBoolean(v.processPostfix);
		    strm.writeString(v.tag);
		}
	}
}

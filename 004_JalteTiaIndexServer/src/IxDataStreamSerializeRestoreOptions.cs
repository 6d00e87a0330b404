using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeRestoreOptions: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new RestoreOptions(); }
		
		public override Object createArray( int size )
			{ return new RestoreOptions[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    RestoreOptions v = (RestoreOptions) obj;
		    v.minIDate = strm.readString();
		    v.singleObject = strm.readBoolean();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    RestoreOptions v = (RestoreOptions) obj;
		    strm.writeString(v.minIDate);
		    strm.writeBoolean(v.singleObject);
		}
	}
}

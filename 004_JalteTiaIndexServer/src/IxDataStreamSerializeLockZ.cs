using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeLockZ: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new LockZ(); }
		
		public override Object createArray( int size )
			{ return new LockZ[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    LockZ v = (LockZ) obj;
		    v.bset = strm.readLong();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    LockZ v = (LockZ) obj;
		    strm.writeLong(v.bset);
		}
	}
}

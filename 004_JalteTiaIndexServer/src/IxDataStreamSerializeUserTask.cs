using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeUserTask: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new UserTask(); }
		
		public override Object createArray( int size )
			{ return new UserTask[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    UserTask v = (UserTask) obj;
		    v.activity = (Activity) strm.readObject();
		    v.reminder = (Reminder) strm.readObject();
		    v.wfNode = (WFCollectNode) strm.readObject();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    UserTask v = (UserTask) obj;
		    strm.writeObject((Object)v.activity);
		    strm.writeObject((Object)v.reminder);
		    strm.writeObject((Object)v.wfNode);
		}
	}
}

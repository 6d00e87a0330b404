using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeNoteImage: IxDataStream.Serialize
	{
		public override object createObject()
			{ return new NoteImage(); }
		
		public override Object createArray( int size )
			{ return new NoteImage[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    NoteImage v = (NoteImage) obj;
		    v.fileData = (FileData) strm.readObject();
		    v.fileName = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    NoteImage v = (NoteImage) obj;
		    strm.writeObject((Object)v.fileData);
		    strm.writeString(v.fileName);
		}
	}
}

namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeNoteTemplateDataC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return new NoteTemplateDataC();
		}
		public override object createArray(int size)
		{
			return new NoteTemplateDataC[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			NoteTemplateDataC obj_ = (NoteTemplateDataC) obj;
			obj_.lnOptKey = strm.readInt();
			obj_.lnOptValue = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			NoteTemplateDataC obj_ = (NoteTemplateDataC) obj;
			strm.writeInt(obj_.lnOptKey);
			strm.writeInt(obj_.lnOptValue);
		}
	}
}

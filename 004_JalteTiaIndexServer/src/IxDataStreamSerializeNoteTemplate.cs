namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeNoteTemplate : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return new NoteTemplate();
		}
		public override object createArray(int size)
		{
			return new NoteTemplate[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			NoteTemplate obj_ = (NoteTemplate) obj;
			if (strm.longVersion >= 7000000040L)
			{
				obj_.acl = strm.readString();
			}
			if (strm.longVersion >= 7000000040L)
			{
				obj_.aclItems = (AclItem[]) strm.readArrayObject();
			}
			obj_.id = strm.readInt();
			obj_.name = strm.readString();
			obj_.noteImage = (NoteImage) strm.readObject();
			obj_.noteText = (NoteText) strm.readObject();
			obj_.userId = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			NoteTemplate obj_ = (NoteTemplate) obj;
			if (strm.longVersion >= 7000000040L)
			{
				strm.writeString(obj_.acl);
			}
			if (strm.longVersion >= 7000000040L)
			{
				strm.writeArrayObject(obj_.aclItems);
			}
			strm.writeInt(obj_.id);
			strm.writeString(obj_.name);
			strm.writeObject((object) obj_.noteImage);
			strm.writeObject((object) obj_.noteText);
			strm.writeString(obj_.userId);
		}
	}
}

namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeDocMaskC : IxDataStreamSerializeDocMaskDataC
	{
		public override object createObject()
		{
			return new DocMaskC();
		}
		public override object createArray(int size)
		{
			return new DocMaskC[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			DocMaskC obj_ = (DocMaskC) obj;
			if (strm.longVersion >= 7000000003L)
			{
				obj_.GUID_BASIC = strm.readString();
			}
			if (strm.longVersion >= 7000000003L)
			{
				obj_.GUID_CONTACT = strm.readString();
			}
			if (strm.longVersion >= 7000000003L)
			{
				obj_.GUID_EMAIL = strm.readString();
			}
			if (strm.longVersion >= 7000000024L)
			{
				obj_.GUID_FOLDER = strm.readString();
			}
			if (strm.longVersion >= 7000000024L)
			{
				obj_.GUID_SEARCH = strm.readString();
			}
			if (strm.longVersion >= 7000000003L)
			{
				obj_.GUID_STRUCTURE_ELEMENT = strm.readString();
			}
			if (strm.longVersion >= 7000000006L)
			{
				obj_.lnAcl = strm.readInt();
			}
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			DocMaskC obj_ = (DocMaskC) obj;
			if (strm.longVersion >= 7000000003L)
			{
				strm.writeString(obj_.GUID_BASIC);
			}
			if (strm.longVersion >= 7000000003L)
			{
				strm.writeString(obj_.GUID_CONTACT);
			}
			if (strm.longVersion >= 7000000003L)
			{
				strm.writeString(obj_.GUID_EMAIL);
			}
			if (strm.longVersion >= 7000000024L)
			{
				strm.writeString(obj_.GUID_FOLDER);
			}
			if (strm.longVersion >= 7000000024L)
			{
				strm.writeString(obj_.GUID_SEARCH);
			}
			if (strm.longVersion >= 7000000003L)
			{
				strm.writeString(obj_.GUID_STRUCTURE_ELEMENT);
			}
			if (strm.longVersion >= 7000000006L)
			{
				strm.writeInt(obj_.lnAcl);
			}
		}
	}
}

namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeFindByPreviewCtrl : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return new FindByPreviewCtrl();
		}
		public override object createArray(int size)
		{
			return new FindByPreviewCtrl[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			FindByPreviewCtrl obj_ = (FindByPreviewCtrl) obj;
			if (strm.longVersion >= 7000040010L)
			{
				obj_.fileExtensions = strm.readArrayString();
			}
			obj_.previewAvailable = strm.readBoolean();
			obj_.previewError = strm.readBoolean();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			FindByPreviewCtrl obj_ = (FindByPreviewCtrl) obj;
			if (strm.longVersion >= 7000040010L)
			{
				strm.writeArrayString(obj_.fileExtensions);
			}
			strm.writeBoolean(obj_.previewAvailable);
			strm.writeBoolean(obj_.previewError);
		}
	}
}

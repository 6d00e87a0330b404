namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeDocMaskDataC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return new DocMaskDataC();
		}
		public override object createArray(int size)
		{
			return new DocMaskDataC[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			DocMaskDataC obj_ = (DocMaskDataC) obj;
			obj_.lnBarcode = strm.readInt();
			obj_.lnDAcl = strm.readInt();
			if (strm.longVersion >= 7000000001L)
			{
				obj_.lnGuid = strm.readInt();
			}
			obj_.lnIndex = strm.readInt();
			if (strm.longVersion >= 7000000006L)
			{
				obj_.lnInternalAcl = strm.readInt();
			}
			obj_.lnLifetime = strm.readInt();
			obj_.lnName = strm.readInt();
			obj_.lnRawPosInfo = strm.readInt();
			obj_.lnText = strm.readInt();
			obj_.lnTStamp = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			DocMaskDataC obj_ = (DocMaskDataC) obj;
			strm.writeInt(obj_.lnBarcode);
			strm.writeInt(obj_.lnDAcl);
			if (strm.longVersion >= 7000000001L)
			{
				strm.writeInt(obj_.lnGuid);
			}
			strm.writeInt(obj_.lnIndex);
			if (strm.longVersion >= 7000000006L)
			{
				strm.writeInt(obj_.lnInternalAcl);
			}
			strm.writeInt(obj_.lnLifetime);
			strm.writeInt(obj_.lnName);
			strm.writeInt(obj_.lnRawPosInfo);
			strm.writeInt(obj_.lnText);
			strm.writeInt(obj_.lnTStamp);
		}
	}
}

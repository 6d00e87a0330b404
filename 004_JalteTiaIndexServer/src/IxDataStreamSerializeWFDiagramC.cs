namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeWFDiagramC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return new WFDiagramC();
		}
		public override object createArray(int size)
		{
			return new WFDiagramC[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			WFDiagramC obj_ = (WFDiagramC) obj;
			if (strm.longVersion >= 7000000010L)
			{
				obj_.lnGuid = strm.readInt();
			}
			obj_.lnName = strm.readInt();
			if (strm.longVersion >= 7000000015L)
			{
				obj_.lnProcessOnServerId = strm.readInt();
			}
			if (strm.longVersion >= 7000000010L)
			{
				obj_.lnTStamp = strm.readInt();
			}
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			WFDiagramC obj_ = (WFDiagramC) obj;
			if (strm.longVersion >= 7000000010L)
			{
				strm.writeInt(obj_.lnGuid);
			}
			strm.writeInt(obj_.lnName);
			if (strm.longVersion >= 7000000015L)
			{
				strm.writeInt(obj_.lnProcessOnServerId);
			}
			if (strm.longVersion >= 7000000010L)
			{
				strm.writeInt(obj_.lnTStamp);
			}
		}
	}
}

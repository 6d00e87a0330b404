using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeDocInfoDMC : IxDataStream.Serialize
	{
		public override Object createObject()
		{
			return new DocInfoDMC();
		}
		public override Object createArray(int size)
		{
			return new DocInfoDMC[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			DocInfoDMC objCasted = (DocInfoDMC)obj;
			objCasted.lnCreateDateIso = strm.readInt();
			objCasted.lnExt = strm.readInt();
			if (strm.longVersion >= 6000097L) objCasted.lnExtOrig = strm.readInt();
			objCasted.lnFclip = strm.readInt();
			if (strm.longVersion >= 7000040006L) objCasted.lnFulltextContentTStamp = strm.readInt();
			objCasted.lnGuid = strm.readInt();
			objCasted.lnLastAccessIso = strm.readInt();
			objCasted.lnLastUpdateIso = strm.readInt();
			objCasted.lnMd5 = strm.readInt();
			if (strm.longVersion >= 7000026001L) objCasted.lnPreviewExt = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			DocInfoDMC objCasted = (DocInfoDMC)obj;
			strm.writeInt(objCasted.lnCreateDateIso);
			strm.writeInt(objCasted.lnExt);
			if (strm.longVersion >= 6000097L) strm.writeInt(objCasted.lnExtOrig);
			strm.writeInt(objCasted.lnFclip);
			if (strm.longVersion >= 7000040006L) strm.writeInt(objCasted.lnFulltextContentTStamp);
			strm.writeInt(objCasted.lnGuid);
			strm.writeInt(objCasted.lnLastAccessIso);
			strm.writeInt(objCasted.lnLastUpdateIso);
			strm.writeInt(objCasted.lnMd5);
			if (strm.longVersion >= 7000026001L) strm.writeInt(objCasted.lnPreviewExt);
		}
    }
}

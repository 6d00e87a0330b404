using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeDocMaskLineDataC : IxDataStream.Serialize
	{
		public override Object createObject()
		{
			return new DocMaskLineDataC();
		}
		public override Object createArray(int size)
		{
			return new DocMaskLineDataC[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			DocMaskLineDataC objCasted = (DocMaskLineDataC)obj;
			objCasted.lnComment = strm.readInt();
			if (strm.longVersion >= 7000040016L) objCasted.lnDefaultValue = strm.readInt();
			if (strm.longVersion >= 7000000000L) objCasted.lnExternalData = strm.readInt();
			if (strm.longVersion >= 7000000006L) objCasted.lnInternalAcl = strm.readInt();
			objCasted.lnKey = strm.readInt();
			objCasted.lnName = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			DocMaskLineDataC objCasted = (DocMaskLineDataC)obj;
			strm.writeInt(objCasted.lnComment);
			if (strm.longVersion >= 7000040016L) strm.writeInt(objCasted.lnDefaultValue);
			if (strm.longVersion >= 7000000000L) strm.writeInt(objCasted.lnExternalData);
			if (strm.longVersion >= 7000000006L) strm.writeInt(objCasted.lnInternalAcl);
			strm.writeInt(objCasted.lnKey);
			strm.writeInt(objCasted.lnName);
		}
    }
}

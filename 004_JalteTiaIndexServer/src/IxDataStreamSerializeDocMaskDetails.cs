using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeDocMaskDetails : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new DocMaskDetails();
		}
		public override Object createArray(int size)
		{
			return new DocMaskDetails[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			DocMaskDetails objCasted = (DocMaskDetails)obj;
			objCasted.archivingMode = strm.readInt();
			if (strm.longVersion >= 6000098L) objCasted.createIndexPath = strm.readBoolean();
			if (strm.longVersion >= 6000098L) objCasted.createIndexReferencesPaths = strm.readBoolean();
			objCasted.documentMask = strm.readBoolean();
			objCasted.encryptionSet = strm.readInt();
			if (strm.longVersion >= 7000000000L) objCasted.folderMask = strm.readBoolean();
			objCasted.fulltext = strm.readBoolean();
			objCasted.searchMask = strm.readBoolean();
			objCasted.sortOrder = strm.readInt();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			DocMaskDetails objCasted = (DocMaskDetails)obj;
			strm.writeInt(objCasted.archivingMode);
			if (strm.longVersion >= 6000098L) strm.writeBoolean(objCasted.createIndexPath);
			if (strm.longVersion >= 6000098L) strm.writeBoolean(objCasted.createIndexReferencesPaths);
			strm.writeBoolean(objCasted.documentMask);
			strm.writeInt(objCasted.encryptionSet);
			if (strm.longVersion >= 7000000000L) strm.writeBoolean(objCasted.folderMask);
			strm.writeBoolean(objCasted.fulltext);
			strm.writeBoolean(objCasted.searchMask);
			strm.writeInt(objCasted.sortOrder);
		}
    }
}

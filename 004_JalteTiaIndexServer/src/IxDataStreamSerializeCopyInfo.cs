using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeCopyInfo : IxDataStreamSerializeValueClass
    {
    public override Object createObject()
    {
      return new CopyInfo();
    }
    public override Object createArray(int size)
    {
      return new CopyInfo[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      base.read(strm, obj);
      CopyInfo copyInfo = (CopyInfo)obj;
      if (strm.longVersion >= (long)7000020010L)
      {
        copyInfo.adjustAclDifference = strm.readBoolean();
      }
      if (strm.longVersion >= (long)7000020010L)
      {
        copyInfo.adjustAclIgnoreDocuments = strm.readBoolean();
      }
      if (strm.longVersion >= (long)7000020010L)
      {
        copyInfo.adjustAclIgnoreFolders = strm.readBoolean();
      }
      if (strm.longVersion >= (long)7000020010L)
      {
        copyInfo.adjustAclInBackground = strm.readBoolean();
      }
      if (strm.longVersion >= (long)7000020010L)
      {
        copyInfo.adjustAclOverwrite = strm.readBoolean();
      }
      copyInfo.depth = strm.readInt();
      copyInfo.manSortIdx = strm.readInt();
      copyInfo.name = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      base.write(strm, obj);
      CopyInfo copyInfo = (CopyInfo)obj;
      if (strm.longVersion >= (long)7000020010L)
      {
        strm.writeBoolean(copyInfo.adjustAclDifference);
      }
      if (strm.longVersion >= (long)7000020010L)
      {
        strm.writeBoolean(copyInfo.adjustAclIgnoreDocuments);
      }
      if (strm.longVersion >= (long)7000020010L)
      {
        strm.writeBoolean(copyInfo.adjustAclIgnoreFolders);
      }
      if (strm.longVersion >= (long)7000020010L)
      {
        strm.writeBoolean(copyInfo.adjustAclInBackground);
      }
      if (strm.longVersion >= (long)7000020010L)
      {
        strm.writeBoolean(copyInfo.adjustAclOverwrite);
      }
      strm.writeInt(copyInfo.depth);
      strm.writeInt(copyInfo.manSortIdx);
      strm.writeString(copyInfo.name);
    }
  }
}

using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeFindChildren : IxDataStreamSerializeValueClass
    {
    public override Object createObject()
    {
      return new FindChildren();
    }
    public override Object createArray(int size)
    {
      return new FindChildren[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      base.read(strm, obj);
      FindChildren findChildren = (FindChildren)obj;
      if (strm.longVersion >= (long)7000000010L)
      {
        findChildren.endLevel = strm.readInt();
      }
      findChildren.mainParent = strm.readBoolean();
      findChildren.parentId = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      base.write(strm, obj);
      FindChildren findChildren = (FindChildren)obj;
      if (strm.longVersion >= (long)7000000010L)
      {
        strm.writeInt(findChildren.endLevel);
      }
      strm.writeBoolean(findChildren.mainParent);
      strm.writeString(findChildren.parentId);
    }
  }
}

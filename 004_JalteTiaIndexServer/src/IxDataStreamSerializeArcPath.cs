using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeArcPath : IxDataStreamSerializeValueClass
    {
    public override Object createObject()
    {
      return new ArcPath();
    }
    public override Object createArray(int size)
    {
      return new ArcPath[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      base.read(strm, obj);
      ArcPath arcPath = (ArcPath)obj;
      arcPath.path = (IdName[])strm.readArrayObject();
      if (strm.longVersion >= (long)7000000028L)
      {
        arcPath.pathAsString = strm.readString();
      }
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      base.write(strm, obj);
      ArcPath arcPath = (ArcPath)obj;
      strm.writeArrayObject(arcPath.path);
      if (strm.longVersion >= (long)7000000028L)
      {
        strm.writeString(arcPath.pathAsString);
      }
    }
  }
}

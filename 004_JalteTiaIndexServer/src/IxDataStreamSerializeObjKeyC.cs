using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeObjKeyC : IxDataStreamSerializeObjKeyDataC
    {
    public override Object createObject()
    {
      return new ObjKeyC();
    }
    public override Object createArray(int size)
    {
      return new ObjKeyC[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      base.read(strm, obj);
      ObjKeyC objKeyC = (ObjKeyC)obj;
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      base.write(strm, obj);
      ObjKeyC objKeyC = (ObjKeyC)obj;
    }
  }
}

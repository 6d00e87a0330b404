using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeKeyword : IxDataStreamSerializeValueClass
    {
    public override Object createObject()
    {
      return new Keyword();
    }
    public override Object createArray(int size)
    {
      return new Keyword[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      base.read(strm, obj);
      Keyword keyword = (Keyword)obj;
      keyword.add = strm.readBoolean();
      keyword.children = (Keyword[])strm.readArrayObject();
      keyword.enabled = strm.readBoolean();
      keyword.id = strm.readString();
      keyword.raw = strm.readBoolean();
      keyword.text = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      base.write(strm, obj);
      Keyword keyword = (Keyword)obj;
      strm.writeBoolean(keyword.add);
      strm.writeArrayObject(keyword.children);
      strm.writeBoolean(keyword.enabled);
      strm.writeString(keyword.id);
      strm.writeBoolean(keyword.raw);
      strm.writeString(keyword.text);
    }
  }
}

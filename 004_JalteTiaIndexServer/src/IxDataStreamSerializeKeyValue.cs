using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeKeyValue : IxDataStreamSerializeValueClass
{
  public override object createObject()
  {
    return new KeyValue();
  }

  public override object createArray(int size)
  {
    return new KeyValue[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    base.read(strm, obj);
    KeyValue _ = (KeyValue)obj;
    _.key = strm.readString();
    _.value = strm.readString();
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    base.write(strm, obj);
    KeyValue _ = (KeyValue)obj;
    strm.writeString(_.key);
    strm.writeString(_.value);
  }
}
}

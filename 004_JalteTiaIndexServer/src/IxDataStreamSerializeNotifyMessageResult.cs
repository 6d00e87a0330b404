using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeNotifyMessageResult : IxDataStreamSerializeValueClass
{
  public override object createObject()
  {
    return new NotifyMessageResult();
  }

  public override object createArray(int size)
  {
    return new NotifyMessageResult[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    base.read(strm, obj);
    NotifyMessageResult _ = (NotifyMessageResult)obj;
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    base.write(strm, obj);
    NotifyMessageResult _ = (NotifyMessageResult)obj;
  }
}
}

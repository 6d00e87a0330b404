using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeNotifyServerInfo : IxDataStreamSerializeValueClass
{
  public override object createObject()
  {
    return new NotifyServerInfo();
  }

  public override object createArray(int size)
  {
    return new NotifyServerInfo[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    base.read(strm, obj);
    NotifyServerInfo _ = (NotifyServerInfo)obj;
    _.ocrCount = strm.readInt();
    _.scanCount = strm.readInt();
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    base.write(strm, obj);
    NotifyServerInfo _ = (NotifyServerInfo)obj;
    strm.writeInt(_.ocrCount);
    strm.writeInt(_.scanCount);
  }
}
}

using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeSessionInfo : IxDataStreamSerializeValueClass
{
  public override object createObject()
  {
    return new SessionInfo();
  }

  public override object createArray(int size)
  {
    return new SessionInfo[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    base.read(strm, obj);
    SessionInfo _ = (SessionInfo)obj;
    _.clientComputer = strm.readString();
    _.userId = strm.readInt();
    _.validSeconds = strm.readInt();
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    base.write(strm, obj);
    SessionInfo _ = (SessionInfo)obj;
    strm.writeString(_.clientComputer);
    strm.writeInt(_.userId);
    strm.writeInt(_.validSeconds);
  }
}
}

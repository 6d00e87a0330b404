using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeReplSetNameC : IxDataStream.Serialize
{
  public override object createObject()
  {
    return new ReplSetNameC();
  }

  public override object createArray(int size)
  {
    return new ReplSetNameC[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    ReplSetNameC _ = (ReplSetNameC)obj;
    _.lnDesc = strm.readInt();
    _.lnName = strm.readInt();
    _.lnTStamp = strm.readInt();
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    ReplSetNameC _ = (ReplSetNameC)obj;
    strm.writeInt(_.lnDesc);
    strm.writeInt(_.lnName);
    strm.writeInt(_.lnTStamp);
  }
}
}

using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeWorkFlowHeadC : IxDataStream.Serialize
{
  public override object createObject()
  {
    return new WorkFlowHeadC();
  }

  public override object createArray(int size)
  {
    return new WorkFlowHeadC[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    WorkFlowHeadC _ = (WorkFlowHeadC)obj;
    if (strm.longVersion >= 7000000014) {
      _.lnActServerId = strm.readInt();
    }
    _.lnGuid = strm.readInt();
    _.lnTStamp = strm.readInt();
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    WorkFlowHeadC _ = (WorkFlowHeadC)obj;
    if (strm.longVersion >= 7000000014) {
      strm.writeInt(_.lnActServerId);
    }
    strm.writeInt(_.lnGuid);
    strm.writeInt(_.lnTStamp);
  }
}
}

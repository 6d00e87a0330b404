using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeWFDelegateNodeInfo : IxDataStream.Serialize
    {
    public override Object createObject()
    {
      return new WFDelegateNodeInfo();
    }
    public override Object createArray(int size)
    {
      return new WFDelegateNodeInfo[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      WFDelegateNodeInfo wFDelegateNodeInfo = (WFDelegateNodeInfo)obj;
      wFDelegateNodeInfo.backNodeComment = strm.readString();
      wFDelegateNodeInfo.backNodeMoveX = strm.readInt();
      wFDelegateNodeInfo.backNodeMoveY = strm.readInt();
      wFDelegateNodeInfo.backNodeName = strm.readString();
      if (strm.longVersion >= (long)8000000004L)
      {
        wFDelegateNodeInfo.copyMembersToBackNodeZ = (WFNodeZ)strm.readObject();
      }
      if (strm.longVersion >= (long)8000000004L)
      {
        wFDelegateNodeInfo.copyMembersToDelegateNodeZ = (WFNodeZ)strm.readObject();
      }
      wFDelegateNodeInfo.delegateNodeComment = strm.readString();
      wFDelegateNodeInfo.delegateNodeMoveX = strm.readInt();
      wFDelegateNodeInfo.delegateNodeMoveY = strm.readInt();
      wFDelegateNodeInfo.delegateNodeName = strm.readString();
      wFDelegateNodeInfo.delegateToUserId = strm.readString();
      wFDelegateNodeInfo.flowId = strm.readString();
      wFDelegateNodeInfo.nodeId = strm.readInt();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      WFDelegateNodeInfo wFDelegateNodeInfo = (WFDelegateNodeInfo)obj;
      strm.writeString(wFDelegateNodeInfo.backNodeComment);
      strm.writeInt(wFDelegateNodeInfo.backNodeMoveX);
      strm.writeInt(wFDelegateNodeInfo.backNodeMoveY);
      strm.writeString(wFDelegateNodeInfo.backNodeName);
      if (strm.longVersion >= (long)8000000004L)
      {
        strm.writeObject(wFDelegateNodeInfo.copyMembersToBackNodeZ);
      }
      if (strm.longVersion >= (long)8000000004L)
      {
        strm.writeObject(wFDelegateNodeInfo.copyMembersToDelegateNodeZ);
      }
      strm.writeString(wFDelegateNodeInfo.delegateNodeComment);
      strm.writeInt(wFDelegateNodeInfo.delegateNodeMoveX);
      strm.writeInt(wFDelegateNodeInfo.delegateNodeMoveY);
      strm.writeString(wFDelegateNodeInfo.delegateNodeName);
      strm.writeString(wFDelegateNodeInfo.delegateToUserId);
      strm.writeString(wFDelegateNodeInfo.flowId);
      strm.writeInt(wFDelegateNodeInfo.nodeId);
    }
  }
}

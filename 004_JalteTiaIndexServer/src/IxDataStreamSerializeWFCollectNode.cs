using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeWFCollectNode : IxDataStreamSerializeValueClass
{
    public override object createObject()
    {
        return new WFCollectNode();
    }

    public override object createArray(int size)
    {
        return new WFCollectNode[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        base.read(strm, obj);
        WFCollectNode o = (WFCollectNode)obj;
        {
            o.activateDateIso = strm.readString();
            o.active = strm.readBoolean();
            if (strm.longVersion >= 6000098L)
            {
                o.completionDateIso = strm.readString();
            }
            if (strm.longVersion >= 7000020006L)
            {
                o.designDepartmentId = strm.readInt();
            }
            if (strm.longVersion >= 7000020006L)
            {
                o.designDepartmentName = strm.readString();
            }
            o.flowId = strm.readInt();
            o.flowName = strm.readString();
            if (strm.longVersion >= 7000000019L)
            {
                o.flowStatus = strm.readString();
            }
            o.inUseDateIso = strm.readString();
            if (strm.longVersion >= 7000026003L)
            {
                o.nodeComment = strm.readString();
            }
            o.nodeId = strm.readInt();
            o.nodeName = strm.readString();
            o.objGuid = strm.readString();
            o.objId = strm.readInt();
            if (strm.longVersion >= 7000026003L)
            {
                o.objName = strm.readString();
            }
            o.objType = strm.readInt();
            if (strm.longVersion >= 6000098L)
            {
                o.overTimeLimit = strm.readBoolean();
            }
            o.prio = strm.readInt();
            o.terminateDateIso = strm.readString();
            if (strm.longVersion >= 8000010002L)
            {
                o.timeLimit = strm.readInt();
            }
            if (strm.longVersion >= 7000000019L)
            {
                o.timeLimitEscalations = (WFTimeLimit[])strm.readArrayObject();
            }
            if (strm.longVersion >= 7000000019L)
            {
                o.timeLimitIso = strm.readString();
            }
            if (strm.longVersion >= 8000010002L)
            {
                o.timeLimitUserId = strm.readInt();
            }
            if (strm.longVersion >= 8000010002L)
            {
                o.timeLimitUserName = strm.readString();
            }
            if (strm.longVersion >= 7000000000L)
            {
                o.userDelayDateIso = strm.readString();
            }
            o.userId = strm.readInt();
            o.userName = strm.readString();
            if (strm.longVersion >= 7000000047L)
            {
                o.workflowOwnerId = strm.readInt();
            }
            if (strm.longVersion >= 7000000047L)
            {
                o.workflowOwnerName = strm.readString();
            }
        }
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        base.write(strm, obj);
        WFCollectNode o = (WFCollectNode)obj;
        {
            strm.writeString(o.activateDateIso);
            strm.writeBoolean(o.active);
            if (strm.longVersion >= 6000098L)
            {
                strm.writeString(o.completionDateIso);
            }
            if (strm.longVersion >= 7000020006L)
            {
                strm.writeInt(o.designDepartmentId);
            }
            if (strm.longVersion >= 7000020006L)
            {
                strm.writeString(o.designDepartmentName);
            }
            strm.writeInt(o.flowId);
            strm.writeString(o.flowName);
            if (strm.longVersion >= 7000000019L)
            {
                strm.writeString(o.flowStatus);
            }
            strm.writeString(o.inUseDateIso);
            if (strm.longVersion >= 7000026003L)
            {
                strm.writeString(o.nodeComment);
            }
            strm.writeInt(o.nodeId);
            strm.writeString(o.nodeName);
            strm.writeString(o.objGuid);
            strm.writeInt(o.objId);
            if (strm.longVersion >= 7000026003L)
            {
                strm.writeString(o.objName);
            }
            strm.writeInt(o.objType);
            if (strm.longVersion >= 6000098L)
            {
                strm.writeBoolean(o.overTimeLimit);
            }
            strm.writeInt(o.prio);
            strm.writeString(o.terminateDateIso);
            if (strm.longVersion >= 8000010002L)
            {
                strm.writeInt(o.timeLimit);
            }
            if (strm.longVersion >= 7000000019L)
            {
                strm.writeArrayObject(o.timeLimitEscalations);
            }
            if (strm.longVersion >= 7000000019L)
            {
                strm.writeString(o.timeLimitIso);
            }
            if (strm.longVersion >= 8000010002L)
            {
                strm.writeInt(o.timeLimitUserId);
            }
            if (strm.longVersion >= 8000010002L)
            {
                strm.writeString(o.timeLimitUserName);
            }
            if (strm.longVersion >= 7000000000L)
            {
                strm.writeString(o.userDelayDateIso);
            }
            strm.writeInt(o.userId);
            strm.writeString(o.userName);
            if (strm.longVersion >= 7000000047L)
            {
                strm.writeInt(o.workflowOwnerId);
            }
            if (strm.longVersion >= 7000000047L)
            {
                strm.writeString(o.workflowOwnerName);
            }
        }
    }
}
}

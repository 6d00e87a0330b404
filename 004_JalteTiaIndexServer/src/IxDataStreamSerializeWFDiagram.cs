namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeWFDiagram : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new WFDiagram();
        }
        public override object createArray(int size)
        {
            return new WFDiagram[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            WFDiagram tmp = (WFDiagram)obj;
            if (strm.longVersion >= 7000000007L)
            {
                tmp.access = strm.readInt();
            }
            tmp.acl = strm.readString();
            tmp.aclItems = (AclItem[])strm.readArrayObject();
            tmp.completionDateIso = strm.readString();
            tmp.deleted = strm.readBoolean();
            if (strm.longVersion >= 6000098L)
            {
                tmp.flags = strm.readInt();
            }
            if (strm.longVersion >= 7000000010L)
            {
                tmp.guid = strm.readString();
            }
            tmp.id = strm.readInt();
            tmp.lockId = strm.readInt();
            tmp.lockName = strm.readString();
            tmp.matrix = (WFNodeMatrix)strm.readObject();
            tmp.name = strm.readString();
            tmp.nodes = (WFNode[])strm.readArrayObject();
            tmp.objId = strm.readString();
            if (strm.longVersion >= 7000026003L)
            {
                tmp.objName = strm.readString();
            }
            tmp.objType = strm.readInt();
            if (strm.longVersion >= 6000096L)
            {
                tmp.overTimeLimit = strm.readBoolean();
            }
            tmp.ownerId = strm.readInt();
            tmp.ownerName = strm.readString();
            tmp.prio = strm.readInt();
            if (strm.longVersion >= 7000000015L)
            {
                tmp.processOnServerId = strm.readString();
            }
            tmp.startDateIso = strm.readString();
            tmp.templateId = strm.readInt();
            tmp.templateName = strm.readString();
            tmp.timeLimit = strm.readInt();
            if (strm.longVersion >= 7000000016L)
            {
                tmp.timeLimitEscalations = (WFTimeLimit[])strm.readArrayObject();
            }
            tmp.timeLimitIso = strm.readString();
            tmp.timeLimitUserId = strm.readInt();
            tmp.timeLimitUserName = strm.readString();
            if (strm.longVersion >= 7000000010L)
            {
                tmp.tStamp = strm.readString();
            }
            tmp.type = (WFTypeZ)strm.readObject();
            if (strm.longVersion >= 7000000008L)
            {
                tmp.version = (WFVersion)strm.readObject();
            }
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            WFDiagram tmp = (WFDiagram)obj;
            if (strm.longVersion >= 7000000007L)
            {
                strm.writeInt(tmp.access);
            }
            strm.writeString(tmp.acl);
            strm.writeArrayObject(tmp.aclItems);
            strm.writeString(tmp.completionDateIso);
            strm.writeBoolean(tmp.deleted);
            if (strm.longVersion >= 6000098L)
            {
                strm.writeInt(tmp.flags);
            }
            if (strm.longVersion >= 7000000010L)
            {
                strm.writeString(tmp.guid);
            }
            strm.writeInt(tmp.id);
            strm.writeInt(tmp.lockId);
            strm.writeString(tmp.lockName);
            strm.writeObject(tmp.matrix);
            strm.writeString(tmp.name);
            strm.writeArrayObject(tmp.nodes);
            strm.writeString(tmp.objId);
            if (strm.longVersion >= 7000026003L)
            {
                strm.writeString(tmp.objName);
            }
            strm.writeInt(tmp.objType);
            if (strm.longVersion >= 6000096L)
            {
                strm.writeBoolean(tmp.overTimeLimit);
            }
            strm.writeInt(tmp.ownerId);
            strm.writeString(tmp.ownerName);
            strm.writeInt(tmp.prio);
            if (strm.longVersion >= 7000000015L)
            {
                strm.writeString(tmp.processOnServerId);
            }
            strm.writeString(tmp.startDateIso);
            strm.writeInt(tmp.templateId);
            strm.writeString(tmp.templateName);
            strm.writeInt(tmp.timeLimit);
            if (strm.longVersion >= 7000000016L)
            {
                strm.writeArrayObject(tmp.timeLimitEscalations);
            }
            strm.writeString(tmp.timeLimitIso);
            strm.writeInt(tmp.timeLimitUserId);
            strm.writeString(tmp.timeLimitUserName);
            if (strm.longVersion >= 7000000010L)
            {
                strm.writeString(tmp.tStamp);
            }
            strm.writeObject(tmp.type);
            if (strm.longVersion >= 7000000008L)
            {
                strm.writeObject(tmp.version);
            }
        }
    }
}

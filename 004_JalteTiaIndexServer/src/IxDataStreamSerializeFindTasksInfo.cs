namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFindTasksInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new FindTasksInfo();
        }
        public override object createArray(int size)
        {
            return new FindTasksInfo[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            FindTasksInfo tmp = (FindTasksInfo)obj;
            tmp.endDateIso = strm.readString();
            tmp.highestPriority = strm.readInt();
            tmp.inclActivities = strm.readBoolean();
            tmp.inclDeputy = strm.readBoolean();
            tmp.inclGroup = strm.readBoolean();
            if (strm.longVersion >= 8000010006L)
            {
                tmp.inclOverTimeForSuperior = strm.readBoolean();
            }
            tmp.inclReminders = strm.readBoolean();
            tmp.inclWorkflows = strm.readBoolean();
            tmp.lowestPriority = strm.readInt();
            tmp.objId = strm.readString();
            if (strm.longVersion >= 6000098L)
            {
                tmp.overTimeLimit = strm.readBoolean();
            }
            tmp.sortOrder = (UserTaskSortOrderZ)strm.readObject();
            tmp.startDateIso = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            FindTasksInfo tmp = (FindTasksInfo)obj;
            strm.writeString(tmp.endDateIso);
            strm.writeInt(tmp.highestPriority);
            strm.writeBoolean(tmp.inclActivities);
            strm.writeBoolean(tmp.inclDeputy);
            strm.writeBoolean(tmp.inclGroup);
            if (strm.longVersion >= 8000010006L)
            {
                strm.writeBoolean(tmp.inclOverTimeForSuperior);
            }
            strm.writeBoolean(tmp.inclReminders);
            strm.writeBoolean(tmp.inclWorkflows);
            strm.writeInt(tmp.lowestPriority);
            strm.writeString(tmp.objId);
            if (strm.longVersion >= 6000098L)
            {
                strm.writeBoolean(tmp.overTimeLimit);
            }
            strm.writeObject(tmp.sortOrder);
            strm.writeString(tmp.startDateIso);
        }
    }
}

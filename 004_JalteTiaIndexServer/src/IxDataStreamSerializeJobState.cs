using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeJobState : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new JobState();
        }
        public override System.Object createArray(int size)
        {
            return new JobState[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            JobState v = (JobState)obj;
            v.countErrors = strm.readLong();
            v.countEstimatedMax = strm.readLong();
            v.countProcessed = strm.readLong();
            if (strm.longVersion >= 7000000000L)
            {
                v.countResult = (CountResult)strm.readObject();
            }
            v.expires = strm.readLong();
            v.jobEnd = strm.readString();
            v.jobGuid = strm.readString();
            v.jobName = strm.readString();
            v.jobRunning = strm.readBoolean();
            v.jobStart = strm.readString();
            v.lastGuid = strm.readString();
            v.lastID = strm.readInt();
            v.procInfo = (ProcessInfo)strm.readObject();
            v.strMsg = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            JobState v = (JobState)obj;
            strm.writeLong(v.countErrors);
            strm.writeLong(v.countEstimatedMax);
            strm.writeLong(v.countProcessed);
            if (strm.longVersion >= 7000000000L)
            {
                strm.writeObject(v.countResult);
            }
            strm.writeLong(v.expires);
            strm.writeString(v.jobEnd);
            strm.writeString(v.jobGuid);
            strm.writeString(v.jobName);
            strm.writeBoolean(v.jobRunning);
            strm.writeString(v.jobStart);
            strm.writeString(v.lastGuid);
            strm.writeInt(v.lastID);
            strm.writeObject(v.procInfo);
            strm.writeString(v.strMsg);
        }
    }
}

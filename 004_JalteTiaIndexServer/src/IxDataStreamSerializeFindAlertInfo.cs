/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFindAlertInfo : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new FindAlertInfo();
        }

        public override object createArray(int size)
        {
            return new FindAlertInfo[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            FindAlertInfo val = (FindAlertInfo)obj;
            val.destId = strm.readString();
            val.inclAlam = strm.readBoolean();
            val.inclAll = strm.readBoolean();
            val.inclInTray = strm.readBoolean();
            val.inclOthers = strm.readBoolean();
            val.inclReminder = strm.readBoolean();
            val.inclSubs = strm.readBoolean();
            val.inclWorkFlow = strm.readBoolean();
            val.objId = strm.readString();
            val.sourceId = strm.readString();
            val.timeIso = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            FindAlertInfo val = (FindAlertInfo)obj;
            strm.writeString(val.destId);
            strm.writeBoolean(val.inclAlam);
            strm.writeBoolean(val.inclAll);
            strm.writeBoolean(val.inclInTray);
            strm.writeBoolean(val.inclOthers);
            strm.writeBoolean(val.inclReminder);
            strm.writeBoolean(val.inclSubs);
            strm.writeBoolean(val.inclWorkFlow);
            strm.writeString(val.objId);
            strm.writeString(val.sourceId);
            strm.writeString(val.timeIso);
        }
    }
}

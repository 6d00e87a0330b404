/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFindReportInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new FindReportInfo();
        }

        public override object createArray(int size)
        {
            return new FindReportInfo[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            FindReportInfo val = (FindReportInfo)obj;
            val.endDateIso = strm.readString();
            val.erpCodes = strm.readArrayInt();
            val.objId = strm.readString();
            val.orderBy = strm.readString();
            val.searchId = strm.readString();
            val.startDateIso = strm.readString();
            val.timeoutSeconds = strm.readInt();
            val.totalCount = strm.readInt();
            val.userId = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            FindReportInfo val = (FindReportInfo)obj;
            strm.writeString(val.endDateIso);
            strm.writeArrayInt(val.erpCodes);
            strm.writeString(val.objId);
            strm.writeString(val.orderBy);
            strm.writeString(val.searchId);
            strm.writeString(val.startDateIso);
            strm.writeInt(val.timeoutSeconds);
            strm.writeInt(val.totalCount);
            strm.writeString(val.userId);
        }
    }
}

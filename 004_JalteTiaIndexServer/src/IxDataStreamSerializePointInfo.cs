/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializePointInfo : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new PointInfo();
        }

        public override object createArray(int size)
        {
            return new PointInfo[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            PointInfo val = (PointInfo)obj;
            val.x = strm.readInt();
            val.y = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            PointInfo val = (PointInfo)obj;
            strm.writeInt(val.x);
            strm.writeInt(val.y);
        }
    }
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeMapHeadC : IxDataStream.Serialize
    {
        public override object createObject() { return new MapHeadC(); }
        public override object createArray(int size) { return new MapHeadC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            MapHeadC val = (MapHeadC)obj;
            val.lnGuid = strm.readInt();
            val.lnId = strm.readInt();
            val.lnTStamp = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            MapHeadC val = (MapHeadC)obj;
            strm.writeInt(val.lnGuid);
            strm.writeInt(val.lnId);
            strm.writeInt(val.lnTStamp);
        }
    }
}

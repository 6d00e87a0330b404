using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeMapItemC : IxDataStream.Serialize
    {
        public override System.Object createObject()
        {
            return new MapItemC();
        }
        public override System.Object createArray(int size)
        {
            return new MapItemC[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            MapItemC v = (MapItemC)obj;
            v.lnId = strm.readInt();
            v.lnKey = strm.readInt();
            v.lnValue = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            MapItemC v = (MapItemC)obj;
            strm.writeInt(v.lnId);
            strm.writeInt(v.lnKey);
            strm.writeInt(v.lnValue);
        }
    }
}

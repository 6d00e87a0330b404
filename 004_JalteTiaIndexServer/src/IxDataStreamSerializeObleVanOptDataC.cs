using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeObleVanOptDataC : IxDataStream.Serialize
    {
        public override System.Object createObject()
        {
            return new ObleVanOptDataC();
        }
        public override System.Object createArray(int size)
        {
            return new ObleVanOptDataC[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            ObleVanOptDataC v = (ObleVanOptDataC)obj;
            v.lnRemark = strm.readInt();
            v.lnValue = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            ObleVanOptDataC v = (ObleVanOptDataC)obj;
            strm.writeInt(v.lnRemark);
            strm.writeInt(v.lnValue);
        }
    }
}

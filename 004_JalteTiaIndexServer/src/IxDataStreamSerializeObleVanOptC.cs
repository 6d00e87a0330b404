using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeObleVanOptC : IxDataStreamSerializeObleVanOptDataC
    {
        public override System.Object createObject()
        {
            return new ObleVanOptC();
        }
        public override System.Object createArray(int size)
        {
            return new ObleVanOptC[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            ObleVanOptC v = (ObleVanOptC)obj;
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            ObleVanOptC v = (ObleVanOptC)obj;
        }
    }
}

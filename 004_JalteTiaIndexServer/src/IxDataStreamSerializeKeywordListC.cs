using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeKeywordListC : IxDataStream.Serialize
    {
        public override System.Object createObject()
        {
            return new KeywordListC();
        }
        public override System.Object createArray(int size)
        {
            return new KeywordListC[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            KeywordListC v = (KeywordListC)obj;
            v.lnGuid = strm.readInt();
            v.lnId = strm.readInt();
            v.lnTStamp = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            KeywordListC v = (KeywordListC)obj;
            strm.writeInt(v.lnGuid);
            strm.writeInt(v.lnId);
            strm.writeInt(v.lnTStamp);
        }
    }
}

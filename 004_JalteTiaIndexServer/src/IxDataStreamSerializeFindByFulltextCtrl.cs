using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFindByFulltextCtrl : IxDataStream.Serialize
    {
        public override System.Object createObject()
        {
            return new FindByFulltextCtrl();
        }
        public override System.Object createArray(int size)
        {
            return new FindByFulltextCtrl[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            FindByFulltextCtrl v = (FindByFulltextCtrl)obj;
            v.endTStamp = strm.readString();
            v.startTStamp = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            FindByFulltextCtrl v = (FindByFulltextCtrl)obj;
            strm.writeString(v.endTStamp);
            strm.writeString(v.startTStamp);
        }
    }
}

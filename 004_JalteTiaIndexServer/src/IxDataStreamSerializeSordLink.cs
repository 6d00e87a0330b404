using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeSordLink : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new SordLink();
        }
        public override System.Object createArray(int size)
        {
            return new SordLink[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            SordLink v = (SordLink)obj;
            v.id = strm.readString();
            v.linkId = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            SordLink v = (SordLink)obj;
            strm.writeString(v.id);
            strm.writeString(v.linkId);
        }
    }
}

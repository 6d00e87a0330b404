using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeDocMaskZ : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new DocMaskZ();
        }
        public override System.Object createArray(int size)
        {
            return new DocMaskZ[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            DocMaskZ v = (DocMaskZ)obj;
            v.bset = strm.readLong();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            DocMaskZ v = (DocMaskZ)obj;
            strm.writeLong(v.bset);
        }
    }
}

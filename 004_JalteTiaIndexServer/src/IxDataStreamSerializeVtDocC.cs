using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeVtDocC : IxDataStream.Serialize
    {
        public override object createObject() { return new VtDocC(); }
        public override object createArray(int size) { return new VtDocC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            VtDocC val = (VtDocC)obj;
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            VtDocC val = (VtDocC)obj;
        }
    }
}

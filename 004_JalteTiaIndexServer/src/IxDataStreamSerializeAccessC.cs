using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeAccessC : IxDataStream.Serialize
    {
        public override object createObject() { return new AccessC(); }
        public override object createArray(int size) { return new AccessC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            AccessC val = (AccessC)obj;
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            AccessC val = (AccessC)obj;
        }
    }
}

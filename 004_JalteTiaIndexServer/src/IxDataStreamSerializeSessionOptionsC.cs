using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeSessionOptionsC : IxDataStream.Serialize
    {
        public override System.Object createObject()
        {
            return new SessionOptionsC();
        }
        public override System.Object createArray(int size)
        {
            return new SessionOptionsC[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            SessionOptionsC v = (SessionOptionsC)obj;
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            SessionOptionsC v = (SessionOptionsC)obj;
        }
    }
}

using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeServerInfoDMC : IxDataStream.Serialize
    {
        public override Object createObject()
        {
            return new ServerInfoDMC();
        }
        public override Object createArray(int size)
        {
            return new ServerInfoDMC[size];
        }

        public override void read(IxDataStream.Input strm, Object obj) { ServerInfoDMC objCasted = (ServerInfoDMC)obj; }
        public override void write(IxDataStream.Output strm, Object obj) { ServerInfoDMC objCasted = (ServerInfoDMC)obj; }
    }
}

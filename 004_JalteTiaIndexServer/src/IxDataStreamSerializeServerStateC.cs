using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "ServerStateC"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeServerStateC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new ServerStateC();
        }

        public override object createArray(int size)
        {
            return new ServerStateC[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a = (ServerStateC)obj;
            a.lnAction = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (ServerStateC)obj;
            strm.writeInt(a.lnAction);
        }

    }

}

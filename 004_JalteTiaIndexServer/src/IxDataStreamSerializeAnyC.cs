using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "AnyC"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeAnyC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new AnyC();
        }

        public override object createArray(int size)
        {
            return new AnyC[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a = (AnyC)obj;
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (AnyC)obj;
        }

    }

}

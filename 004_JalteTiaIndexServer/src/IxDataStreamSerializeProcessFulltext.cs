using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "ProcessFulltext"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeProcessFulltext : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new ProcessFulltext();
        }

        public override object createArray(int size)
        {
            return new ProcessFulltext[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            base.read(strm, obj);
            var a = (ProcessFulltext)obj;
            a.addToFulltext = strm.readBoolean();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            base.write(strm, obj);
            var a = (ProcessFulltext)obj;
            strm.writeBoolean(a.addToFulltext);
        }

    }

}

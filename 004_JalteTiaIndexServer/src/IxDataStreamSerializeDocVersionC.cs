using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "DocVersionC"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeDocVersionC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new DocVersionC();
        }

        public override object createArray(int size)
        {
            return new DocVersionC[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a = (DocVersionC)obj;
            a.lnComment = strm.readInt();
            a.lnExt = strm.readInt();
            a.lnVersion = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (DocVersionC)obj;
            strm.writeInt(a.lnComment);
            strm.writeInt(a.lnExt);
            strm.writeInt(a.lnVersion);
        }

    }

}

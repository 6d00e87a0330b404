using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "RepliHistC"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeRepliHistC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new RepliHistC();
        }

        public override object createArray(int size)
        {
            return new RepliHistC[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a = (RepliHistC)obj;
            a.lnArcDesc = strm.readInt();
            a.lnArcGuid = strm.readInt();
            a.lnArcShort = strm.readInt();
            a.lnTSBegin = strm.readInt();
            a.lnTSDate = strm.readInt();
            a.lnTSEnd = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (RepliHistC)obj;
            strm.writeInt(a.lnArcDesc);
            strm.writeInt(a.lnArcGuid);
            strm.writeInt(a.lnArcShort);
            strm.writeInt(a.lnTSBegin);
            strm.writeInt(a.lnTSDate);
            strm.writeInt(a.lnTSEnd);
        }

    }

}

using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "PhysDel"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializePhysDel : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new PhysDel();
        }

        public override object createArray(int size)
        {
            return new PhysDel[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            base.read(strm, obj);
            var a = (PhysDel)obj;
            a.guid = strm.readString();
            a.TStamp = strm.readString();
            a.type = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            base.write(strm, obj);
            var a = (PhysDel)obj;
            strm.writeString(a.guid);
            strm.writeString(a.TStamp);
            strm.writeInt(a.type);
        }

    }

}

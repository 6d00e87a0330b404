using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeCountResult : IxDataStream.Serialize
    {
        public override System.Object createObject()
        {
            return new CountResult();
        }
        public override System.Object createArray(int size)
        {
            return new CountResult[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            CountResult v = (CountResult)obj;
            v.attBytesCount = strm.readLong();
            v.docAttachCount = strm.readInt();
            v.docBytesCount = strm.readLong();
            v.docCount = strm.readInt();
            v.docVersionsCount = strm.readInt();
            if (strm.longVersion >= 7000000002L)
            {
                v.otherAttachVersionsCount = strm.readInt();
            }
            if (strm.longVersion >= 7000000002L)
            {
                v.otherAttVersBytesCount = strm.readLong();
            }
            if (strm.longVersion >= 7000000002L)
            {
                v.otherDocVersBytesCount = strm.readLong();
            }
            v.structCount = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            CountResult v = (CountResult)obj;
            strm.writeLong(v.attBytesCount);
            strm.writeInt(v.docAttachCount);
            strm.writeLong(v.docBytesCount);
            strm.writeInt(v.docCount);
            strm.writeInt(v.docVersionsCount);
            if (strm.longVersion >= 7000000002L)
            {
                strm.writeInt(v.otherAttachVersionsCount);
            }
            if (strm.longVersion >= 7000000002L)
            {
                strm.writeLong(v.otherAttVersBytesCount);
            }
            if (strm.longVersion >= 7000000002L)
            {
                strm.writeLong(v.otherDocVersBytesCount);
            }
            strm.writeInt(v.structCount);
        }
    }
}

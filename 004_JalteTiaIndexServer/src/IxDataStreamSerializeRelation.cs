using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeRelation : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new Relation(); }
        public override object createArray(int size) { return new Relation[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            Relation val = (Relation)obj;
            if (strm.longVersion >= 7000000004L)
            {
                val.guid = strm.readString();
            }
            val.objId = strm.readInt();
            val.ordinal = strm.readInt();
            val.parentId = strm.readInt();
            val.status = strm.readInt();
            val.tStamp = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            Relation val = (Relation)obj;
            if (strm.longVersion >= 7000000004L)
            {
                strm.writeString(val.guid);
            }
            strm.writeInt(val.objId);
            strm.writeInt(val.ordinal);
            strm.writeInt(val.parentId);
            strm.writeInt(val.status);
            strm.writeString(val.tStamp);
        }
    }
}

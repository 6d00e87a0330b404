using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeObjKeyData : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new ObjKeyData(); }
        public override object createArray(int size) { return new ObjKeyData[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            ObjKeyData val = (ObjKeyData)obj;
            val.data = strm.readString();
            val.id = strm.readInt();
            val.name = strm.readString();
            val.objId = strm.readInt();
            val.sdata = strm.readString();
            val.udata = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            ObjKeyData val = (ObjKeyData)obj;
            strm.writeString(val.data);
            strm.writeInt(val.id);
            strm.writeString(val.name);
            strm.writeInt(val.objId);
            strm.writeString(val.sdata);
            strm.writeString(val.udata);
        }
    }
}

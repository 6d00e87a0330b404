using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeObjKey : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new ObjKey();
        }
        public override System.Object createArray(int size)
        {
            return new ObjKey[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            ObjKey v = (ObjKey)obj;
            v.data = strm.readArrayString();
            v.id = strm.readInt();
            v.name = strm.readString();
            v.objId = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            ObjKey v = (ObjKey)obj;
            strm.writeArrayString(v.data);
            strm.writeInt(v.id);
            strm.writeString(v.name);
            strm.writeInt(v.objId);
        }
    }
}

using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeMapItem : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new MapItem();
        }
        public override System.Object createArray(int size)
        {
            return new MapItem[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            MapItem v = (MapItem)obj;
            v.id = strm.readString();
            v.key = strm.readString();
            v.value = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            MapItem v = (MapItem)obj;
            strm.writeString(v.id);
            strm.writeString(v.key);
            strm.writeString(v.value);
        }
    }
}

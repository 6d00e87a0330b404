/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeMapHead : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new MapHead();
        }

        public override object createArray(int size)
        {
            return new MapHead[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            MapHead val = (MapHead)obj;
            if (strm.longVersion >= 7000040013L)
            {
                val.guid = strm.readString();
            }
            val.id = strm.readString();
            val.lockId = strm.readInt();
            val.objId = strm.readInt();
            val.TStamp = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            MapHead val = (MapHead)obj;
            if (strm.longVersion >= 7000040013L)
            {
                strm.writeString(val.guid);
            }
            strm.writeString(val.id);
            strm.writeInt(val.lockId);
            strm.writeInt(val.objId);
            strm.writeString(val.TStamp);
        }
    }
}

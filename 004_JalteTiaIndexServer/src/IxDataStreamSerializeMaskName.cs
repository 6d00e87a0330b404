using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeMaskName : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new MaskName();
        }
        public override System.Object createArray(int size)
        {
            return new MaskName[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            MaskName v = (MaskName)obj;
            if (strm.longVersion >= 7000000042L)
            {
                v.access = strm.readInt();
            }
            v.documentMask = strm.readBoolean();
            if (strm.longVersion >= 7000000000L)
            {
                v.folderMask = strm.readBoolean();
            }
            if (strm.longVersion >= 7000000004L)
            {
                v.guid = strm.readString();
            }
            v.id = strm.readInt();
            v.name = strm.readString();
            v.searchMask = strm.readBoolean();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            MaskName v = (MaskName)obj;
            if (strm.longVersion >= 7000000042L)
            {
                strm.writeInt(v.access);
            }
            strm.writeBoolean(v.documentMask);
            if (strm.longVersion >= 7000000000L)
            {
                strm.writeBoolean(v.folderMask);
            }
            if (strm.longVersion >= 7000000004L)
            {
                strm.writeString(v.guid);
            }
            strm.writeInt(v.id);
            strm.writeString(v.name);
            strm.writeBoolean(v.searchMask);
        }
    }
}

/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeNote : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new Note();
        }

        public override object createArray(int size)
        {
            return new Note[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            Note val = (Note)obj;
            if (strm.longVersion >= 7000000026L)
            {
                val.access = strm.readInt();
            }
            val.acl = strm.readString();
            val.aclItems = (AclItem[])strm.readArrayObject();
            if (strm.longVersion >= 6000087L)
            {
                val.color = strm.readInt();
            }
            val.createDateIso = strm.readString();
            val.deleted = strm.readBoolean();
            val.desc = strm.readString();
            val.guid = strm.readString();
            val.height = strm.readInt();
            val.id = strm.readInt();
            val.lockId = strm.readInt();
            val.lockName = strm.readString();
            if (strm.longVersion >= 7000000023L)
            {
                val.noteFreehand = (NoteFreehand)strm.readObject();
            }
            if (strm.longVersion >= 7000000023L)
            {
                val.noteImage = (NoteImage)strm.readObject();
            }
            if (strm.longVersion >= 7000000023L)
            {
                val.noteText = (NoteText)strm.readObject();
            }
            val.objId = strm.readString();
            val.ownerId = strm.readInt();
            val.ownerName = strm.readString();
            val.pageNo = strm.readInt();
            val.TStamp = strm.readString();
            val.type = strm.readInt();
            val.width = strm.readInt();
            val.XPos = strm.readInt();
            val.YPos = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            Note val = (Note)obj;
            if (strm.longVersion >= 7000000026L)
            {
                strm.writeInt(val.access);
            }
            strm.writeString(val.acl);
            strm.writeArrayObject(val.aclItems);
            if (strm.longVersion >= 6000087L)
            {
                strm.writeInt(val.color);
            }
            strm.writeString(val.createDateIso);
            strm.writeBoolean(val.deleted);
            strm.writeString(val.desc);
            strm.writeString(val.guid);
            strm.writeInt(val.height);
            strm.writeInt(val.id);
            strm.writeInt(val.lockId);
            strm.writeString(val.lockName);
            if (strm.longVersion >= 7000000023L)
            {
                strm.writeObject(val.noteFreehand);
            }
            if (strm.longVersion >= 7000000023L)
            {
                strm.writeObject(val.noteImage);
            }
            if (strm.longVersion >= 7000000023L)
            {
                strm.writeObject(val.noteText);
            }
            strm.writeString(val.objId);
            strm.writeInt(val.ownerId);
            strm.writeString(val.ownerName);
            strm.writeInt(val.pageNo);
            strm.writeString(val.TStamp);
            strm.writeInt(val.type);
            strm.writeInt(val.width);
            strm.writeInt(val.XPos);
            strm.writeInt(val.YPos);
        }
    }
}

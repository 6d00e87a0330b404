using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeBackupProfile : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new BackupProfile();
        }
        public override System.Object createArray(int size)
        {
            return new BackupProfile[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            BackupProfile v = (BackupProfile)obj;
            v.name = strm.readString();
            v.nbOfDocsPerLoop = strm.readInt();
            v.pathId = strm.readInt();
            v.retention = strm.readInt();
            v.slot = strm.readInt();
            v.sqlDocSelect = strm.readString();
            v.writeKeywording = strm.readBoolean();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            BackupProfile v = (BackupProfile)obj;
            strm.writeString(v.name);
            strm.writeInt(v.nbOfDocsPerLoop);
            strm.writeInt(v.pathId);
            strm.writeInt(v.retention);
            strm.writeInt(v.slot);
            strm.writeString(v.sqlDocSelect);
            strm.writeBoolean(v.writeKeywording);
        }
    }
}

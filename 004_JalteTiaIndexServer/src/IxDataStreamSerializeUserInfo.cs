using System;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeUserInfo : IxDataStreamSerializeValueClass
    {
        public override System.Object createObject()
        {
            return new UserInfo();
        }
        public override System.Object createArray(int size)
        {
            return new UserInfo[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            base.read(strm, obj);
            UserInfo v = (UserInfo)obj;
            v.desc = strm.readString();
            v.flags = strm.readInt();
            if (strm.longVersion >= 7000040017L)
            {
                v.flags2 = strm.readInt();
            }
            v.groupList = strm.readArrayInt();
            if (strm.longVersion >= 7000000012L)
            {
                v.guid = strm.readString();
            }
            v.id = strm.readInt();
            v.keylist = strm.readArrayInt();
            if (strm.longVersion >= 7000040011L)
            {
                v.lastLoginIso = strm.readString();
            }
            v.name = strm.readString();
            v.parent = strm.readInt();
            v.pwd = strm.readString();
            v.sessions = (SessionInfo[])strm.readArrayObject();
            if (strm.longVersion >= 7000040017L)
            {
                v.superiorId = strm.readInt();
            }
            if (strm.longVersion >= 7000000013L)
            {
                v.tStamp = strm.readString();
            }
            v.type = strm.readInt();
            v.userProps = strm.readArrayString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            base.write(strm, obj);
            UserInfo v = (UserInfo)obj;
            strm.writeString(v.desc);
            strm.writeInt(v.flags);
            if (strm.longVersion >= 7000040017L)
            {
                strm.writeInt(v.flags2);
            }
            strm.writeArrayInt(v.groupList);
            if (strm.longVersion >= 7000000012L)
            {
                strm.writeString(v.guid);
            }
            strm.writeInt(v.id);
            strm.writeArrayInt(v.keylist);
            if (strm.longVersion >= 7000040011L)
            {
                strm.writeString(v.lastLoginIso);
            }
            strm.writeString(v.name);
            strm.writeInt(v.parent);
            strm.writeString(v.pwd);
            strm.writeArrayObject(v.sessions);
            if (strm.longVersion >= 7000040017L)
            {
                strm.writeInt(v.superiorId);
            }
            if (strm.longVersion >= 7000000013L)
            {
                strm.writeString(v.tStamp);
            }
            strm.writeInt(v.type);
            strm.writeArrayString(v.userProps);
        }
    }
}

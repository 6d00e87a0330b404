using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "DocMask"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeDocMask : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new DocMask();
        }

        public override object createArray(int size)
        {
            return new DocMask[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            base.read(strm, obj);
            var a = (DocMask)obj;
            a.acl = strm.readString();
            a.aclItems = (AclItem[])strm.readArrayObject();
            a.barcode = strm.readString();
            a.DAcl = strm.readString();
            if (strm.longVersion >= 7000000001L) a.deleted = strm.readBoolean();
            a.details = (DocMaskDetails)strm.readObject();
            a.DKind = strm.readInt();
            a.docAclItems = (AclItem[])strm.readArrayObject();
            a.DPath = strm.readInt();
            a.flowId = strm.readInt();
            if (strm.longVersion >= 7000040016L) a.flowId2 = strm.readInt();
            if (strm.longVersion >= 7000000001L) a.guid = strm.readString();
            a.id = strm.readInt();
            a.index = strm.readString();
            a.lifetime = strm.readString();
            a.lines = (DocMaskLine[])strm.readArrayObject();
            a.lockId = strm.readInt();
            if (strm.longVersion >= 7000026002L) a.lockName = strm.readString();
            a.name = strm.readString();
            a.text = strm.readString();
            a.TStamp = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            base.write(strm, obj);
            var a = (DocMask)obj;
            strm.writeString(a.acl);
            strm.writeArrayObject(a.aclItems);
            strm.writeString(a.barcode);
            strm.writeString(a.DAcl);
            if (strm.longVersion >= 7000000001L) strm.writeBoolean(a.deleted);
            strm.writeObject(a.details);
            strm.writeInt(a.DKind);
            strm.writeArrayObject(a.docAclItems);
            strm.writeInt(a.DPath);
            strm.writeInt(a.flowId);
            if (strm.longVersion >= 7000040016L) strm.writeInt(a.flowId2);
            if (strm.longVersion >= 7000000001L) strm.writeString(a.guid);
            strm.writeInt(a.id);
            strm.writeString(a.index);
            strm.writeString(a.lifetime);
            strm.writeArrayObject(a.lines);
            strm.writeInt(a.lockId);
            if (strm.longVersion >= 7000026002L) strm.writeString(a.lockName);
            strm.writeString(a.name);
            strm.writeString(a.text);
            strm.writeString(a.TStamp);
        }

    }

}

/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeDocMaskLine : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new DocMaskLine();
        }

        public override object createArray(int size)
        {
            return new DocMaskLine[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            DocMaskLine val = (DocMaskLine)obj;
            if (strm.longVersion >= 7000000047L)
            {
                val.access = strm.readInt();
            }
            val.acl = strm.readString();
            val.aclItems = (AclItem[])strm.readArrayObject();
            val.canEdit = strm.readBoolean();
            val.comment = strm.readString();
            if (strm.longVersion >= 7000040016L)
            {
                val.defaultValue = strm.readString();
            }
            if (strm.longVersion >= 7000040015L)
            {
                val.disableWordWheel = strm.readBoolean();
            }
            val.editCol = strm.readInt();
            val.editRow = strm.readInt();
            val.editWidth = strm.readInt();
            if (strm.longVersion >= 7000000000L)
            {
                val.externalData = strm.readString();
            }
            val.hidden = strm.readBoolean();
            val.id = strm.readInt();
            if (strm.longVersion >= 7000000004L)
            {
                val.important = strm.readBoolean();
            }
            val.key = strm.readString();
            val.labelCol = strm.readInt();
            val.labelRow = strm.readInt();
            val.maskId = strm.readInt();
            val.max = strm.readInt();
            val.min = strm.readInt();
            val.name = strm.readString();
            val.nextTab = strm.readBoolean();
            val.onlyBuzzwords = strm.readBoolean();
            val.postfixAsterix = strm.readBoolean();
            val.prefixAsterix = strm.readBoolean();
            val.readOnly = strm.readBoolean();
            val.tabOrder = strm.readInt();
            if (strm.longVersion >= 7000000004L)
            {
                val.translate = strm.readBoolean();
            }
            val.type = strm.readInt();
            if (strm.longVersion >= 7000000004L)
            {
                val.version = strm.readBoolean();
            }
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            DocMaskLine val = (DocMaskLine)obj;
            if (strm.longVersion >= 7000000047L)
            {
                strm.writeInt(val.access);
            }
            strm.writeString(val.acl);
            strm.writeArrayObject(val.aclItems);
            strm.writeBoolean(val.canEdit);
            strm.writeString(val.comment);
            if (strm.longVersion >= 7000040016L)
            {
                strm.writeString(val.defaultValue);
            }
            if (strm.longVersion >= 7000040015L)
            {
                strm.writeBoolean(val.disableWordWheel);
            }
            strm.writeInt(val.editCol);
            strm.writeInt(val.editRow);
            strm.writeInt(val.editWidth);
            if (strm.longVersion >= 7000000000L)
            {
                strm.writeString(val.externalData);
            }
            strm.writeBoolean(val.hidden);
            strm.writeInt(val.id);
            if (strm.longVersion >= 7000000004L)
            {
                strm.writeBoolean(val.important);
            }
            strm.writeString(val.key);
            strm.writeInt(val.labelCol);
            strm.writeInt(val.labelRow);
            strm.writeInt(val.maskId);
            strm.writeInt(val.max);
            strm.writeInt(val.min);
            strm.writeString(val.name);
            strm.writeBoolean(val.nextTab);
            strm.writeBoolean(val.onlyBuzzwords);
            strm.writeBoolean(val.postfixAsterix);
            strm.writeBoolean(val.prefixAsterix);
            strm.writeBoolean(val.readOnly);
            strm.writeInt(val.tabOrder);
            if (strm.longVersion >= 7000000004L)
            {
                strm.writeBoolean(val.translate);
            }
            strm.writeInt(val.type);
            if (strm.longVersion >= 7000000004L)
            {
                strm.writeBoolean(val.version);
            }
        }
    }
}

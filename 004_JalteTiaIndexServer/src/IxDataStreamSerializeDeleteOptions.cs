/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeDeleteOptions : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new DeleteOptions();
        }

        public override object createArray(int size)
        {
            return new DeleteOptions[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            DeleteOptions val = (DeleteOptions)obj;
            if (strm.longVersion >= 7000000044L)
            {
                val.deleteDocumentVersionsOnly = strm.readBoolean();
            }
            if (strm.longVersion >= 6000098L)
            {
                val.deleteExpiredOnly = strm.readBoolean();
            }
            val.deleteFinally = strm.readBoolean();
            if (strm.longVersion >= 7000000044L)
            {
                val.deleteResidueFree = strm.readBoolean();
            }
            if (strm.longVersion >= 8000010003L)
            {
                val.folderMustBeEmpty = strm.readBoolean();
            }
            val.maxIDate = strm.readString();
            if (strm.longVersion >= 7000000041L)
            {
                val.maxTStamp = strm.readString();
            }
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            DeleteOptions val = (DeleteOptions)obj;
            if (strm.longVersion >= 7000000044L)
            {
                strm.writeBoolean(val.deleteDocumentVersionsOnly);
            }
            if (strm.longVersion >= 6000098L)
            {
                strm.writeBoolean(val.deleteExpiredOnly);
            }
            strm.writeBoolean(val.deleteFinally);
            if (strm.longVersion >= 7000000044L)
            {
                strm.writeBoolean(val.deleteResidueFree);
            }
            if (strm.longVersion >= 8000010003L)
            {
                strm.writeBoolean(val.folderMustBeEmpty);
            }
            strm.writeString(val.maxIDate);
            if (strm.longVersion >= 7000000041L)
            {
                strm.writeString(val.maxTStamp);
            }
        }
    }
}

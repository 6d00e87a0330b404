using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeFindConfigFileInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new FindConfigFileInfo(); }
        public override object createArray(int size) { return new FindConfigFileInfo[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            FindConfigFileInfo val = (FindConfigFileInfo)obj;
            val.inclDeputy = strm.readBoolean();
            val.names = strm.readArrayString();
            val.postboxUserId = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            FindConfigFileInfo val = (FindConfigFileInfo)obj;
            strm.writeBoolean(val.inclDeputy);
            strm.writeArrayString(val.names);
            strm.writeString(val.postboxUserId);
        }
    }
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeFindByType : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new FindByType(); }
        public override object createArray(int size) { return new FindByType[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            FindByType val = (FindByType)obj;
            val.typeDocuments = strm.readBoolean();
            val.typeExtensions = strm.readArrayString();
            val.typeIDs = strm.readArrayInt();
            val.typeNames = strm.readArrayString();
            val.typeStructures = strm.readBoolean();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            FindByType val = (FindByType)obj;
            strm.writeBoolean(val.typeDocuments);
            strm.writeArrayString(val.typeExtensions);
            strm.writeArrayInt(val.typeIDs);
            strm.writeArrayString(val.typeNames);
            strm.writeBoolean(val.typeStructures);
        }
    }
}

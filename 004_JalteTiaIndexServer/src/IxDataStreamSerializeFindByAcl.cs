using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeFindByAcl : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new FindByAcl(); }
        public override object createArray(int size) { return new FindByAcl[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            FindByAcl val = (FindByAcl)obj;
            val.acls = strm.readArrayString();
            val.distinctAcl = strm.readBoolean();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            FindByAcl val = (FindByAcl)obj;
            strm.writeArrayString(val.acls);
            strm.writeBoolean(val.distinctAcl);
        }
    }
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeDocument : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new Document(); }
        public override object createArray(int size) { return new Document[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            Document val = (Document)obj;
            val.atts = (DocVersion[])strm.readArrayObject();
            val.docs = (DocVersion[])strm.readArrayObject();
            val.objId = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            Document val = (Document)obj;
            strm.writeArrayObject(val.atts);
            strm.writeArrayObject(val.docs);
            strm.writeString(val.objId);
        }
    }
}

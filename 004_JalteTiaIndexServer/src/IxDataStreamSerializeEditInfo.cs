using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeEditInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new EditInfo(); }
        public override object createArray(int size) { return new EditInfo[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            EditInfo val = (EditInfo)obj;
            val.docTemplates = (IdName[])strm.readArrayObject();
            val.document = (Document)strm.readObject();
            val.keywords = (Keyword[])strm.readArrayObject();
            val.markerNames = (IdName[])strm.readArrayObject();
            val.mask = (DocMask)strm.readObject();
            val.maskNames = (MaskName[])strm.readArrayObject();
            val.notes = (Note[])strm.readArrayObject();
            val.pathNames = (IdName[])strm.readArrayObject();
            val.replNames = (IdName[])strm.readArrayObject();
            val.sord = (Sord)strm.readObject();
            val.sordTypes = (SordType[])strm.readArrayObject();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            EditInfo val = (EditInfo)obj;
            strm.writeArrayObject(val.docTemplates);
            strm.writeObject(val.document);
            strm.writeArrayObject(val.keywords);
            strm.writeArrayObject(val.markerNames);
            strm.writeObject(val.mask);
            strm.writeArrayObject(val.maskNames);
            strm.writeArrayObject(val.notes);
            strm.writeArrayObject(val.pathNames);
            strm.writeArrayObject(val.replNames);
            strm.writeObject(val.sord);
            strm.writeArrayObject(val.sordTypes);
        }
    }
}

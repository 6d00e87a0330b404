namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFindByFulltextResultItem : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new FindByFulltextResultItem();
        }
        public override object createArray(int size)
        {
            return new FindByFulltextResultItem[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            FindByFulltextResultItem tmp = (FindByFulltextResultItem)obj;
            tmp.fieldNames = strm.readArrayString();
            tmp.relevance = strm.readInt();
            tmp.sord = (Sord)strm.readObject();
            tmp.summaryDesc = strm.readString();
            tmp.summaryFulltext = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            FindByFulltextResultItem tmp = (FindByFulltextResultItem)obj;
            strm.writeArrayString(tmp.fieldNames);
            strm.writeInt(tmp.relevance);
            strm.writeObject(tmp.sord);
            strm.writeString(tmp.summaryDesc);
            strm.writeString(tmp.summaryFulltext);
        }
    }
}

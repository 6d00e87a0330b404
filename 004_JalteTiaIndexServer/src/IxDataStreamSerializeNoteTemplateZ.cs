using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeNoteTemplateZ : IxDataStream.Serialize
    {
        public override object createObject() { return new NoteTemplateZ(); }
        public override object createArray(int size) { return new NoteTemplateZ[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            NoteTemplateZ val = (NoteTemplateZ)obj;
            val.bset = strm.readLong();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            NoteTemplateZ val = (NoteTemplateZ)obj;
            strm.writeLong(val.bset);
        }
    }
}

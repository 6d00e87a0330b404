using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeTranslateTermC : IxDataStream.Serialize
    {
        public override object createObject() { return new TranslateTermC(); }
        public override object createArray(int size) { return new TranslateTermC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            TranslateTermC val = (TranslateTermC)obj;
            val.lnTermLang = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            TranslateTermC val = (TranslateTermC)obj;
            strm.writeInt(val.lnTermLang);
        }
    }
}

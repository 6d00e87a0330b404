/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeProcessInfoC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new ProcessInfoC();
        }

        public override object createArray(int size)
        {
            return new ProcessInfoC[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            /*EMPTY CLASS*/
            ProcessInfoC val = (ProcessInfoC)obj;
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            /*EMPTY CLASS*/
            ProcessInfoC val = (ProcessInfoC)obj;
        }
    }
}

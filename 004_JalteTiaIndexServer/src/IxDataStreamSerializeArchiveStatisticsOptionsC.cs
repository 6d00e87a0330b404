/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeArchiveStatisticsOptionsC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new ArchiveStatisticsOptionsC();
        }

        public override object createArray(int size)
        {
            return new ArchiveStatisticsOptionsC[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            /*EMPTY CLASS*/
            ArchiveStatisticsOptionsC val = (ArchiveStatisticsOptionsC)obj;
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            /*EMPTY CLASS*/
            ArchiveStatisticsOptionsC val = (ArchiveStatisticsOptionsC)obj;
        }
    }
}

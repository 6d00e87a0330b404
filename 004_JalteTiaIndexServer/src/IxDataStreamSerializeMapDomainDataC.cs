/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeMapDomainDataC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new MapDomainDataC();
        }

        public override object createArray(int size)
        {
            return new MapDomainDataC[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            MapDomainDataC val = (MapDomainDataC)obj;
            val.lnName = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            MapDomainDataC val = (MapDomainDataC)obj;
            strm.writeInt(val.lnName);
        }
    }
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeWFTakeNodeC : IxDataStream.Serialize
{
    public override object createObject()
    {
        return new WFTakeNodeC();
    }

    public override object createArray(int size)
    {
        return new WFTakeNodeC[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        WFTakeNodeC o = (WFTakeNodeC)obj;
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        WFTakeNodeC o = (WFTakeNodeC)obj;
    }
}
}

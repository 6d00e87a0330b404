using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeSearchModeC : IxDataStream.Serialize
{
  public override object createObject()
  {
    return new SearchModeC();
  }

  public override object createArray(int size)
  {
    return new SearchModeC[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    SearchModeC _ = (SearchModeC)obj;
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    SearchModeC _ = (SearchModeC)obj;
  }
}
}

using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeSortOrderC : IxDataStream.Serialize
{
  public override object createObject()
  {
    return new SortOrderC();
  }

  public override object createArray(int size)
  {
    return new SortOrderC[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    SortOrderC _ = (SortOrderC)obj;
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    SortOrderC _ = (SortOrderC)obj;
  }
}
}

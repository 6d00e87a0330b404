using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeImportOptionsC : IxDataStream.Serialize
{
  public override object createObject()
  {
    return new ImportOptionsC();
  }

  public override object createArray(int size)
  {
    return new ImportOptionsC[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    ImportOptionsC _ = (ImportOptionsC)obj;
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    ImportOptionsC _ = (ImportOptionsC)obj;
  }
}
}

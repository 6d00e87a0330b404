using System.CodeDom.Compiler;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{

[GeneratedCode("JalteTia", "1.0.0.0")]
class IxDataStreamSerializeFindByFulltextCtrlResultItem : IxDataStream.Serialize
{
  public override object createObject()
  {
    return new FindByFulltextCtrlResultItem();
  }

  public override object createArray(int size)
  {
    return new FindByFulltextCtrlResultItem[size];
  }

  public override void read(IxDataStream.Input strm, object obj)
  {
    FindByFulltextCtrlResultItem _ = (FindByFulltextCtrlResultItem)obj;
    if (strm.longVersion >= 8000000003) {
      _.note = (Note)strm.readObject();
    }
    _.sord = (Sord)strm.readObject();
    _.TStamp = strm.readString();
  }

  public override void write(IxDataStream.Output strm, object obj)
  {
    FindByFulltextCtrlResultItem _ = (FindByFulltextCtrlResultItem)obj;
    if (strm.longVersion >= 8000000003) {
      strm.writeObject(_.note);
    }
    strm.writeObject(_.sord);
    strm.writeString(_.TStamp);
  }
}
}

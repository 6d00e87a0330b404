using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeRenmeRio_old : IxDataStreamSerializeValueClass
    {
    public override Object createObject()
    {
      return new RenmeRio_old();
    }
    public override Object createArray(int size)
    {
      return new RenmeRio_old[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      base.read(strm, obj);
      RenmeRio_old renmeRio_old = (RenmeRio_old)obj;
      renmeRio_old.optNo = strm.readInt();
      renmeRio_old.optVal = strm.readString();
      renmeRio_old.remark = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      base.write(strm, obj);
      RenmeRio_old renmeRio_old = (RenmeRio_old)obj;
      strm.writeInt(renmeRio_old.optNo);
      strm.writeString(renmeRio_old.optVal);
      strm.writeString(renmeRio_old.remark);
    }
  }
}

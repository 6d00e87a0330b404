using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeAlertC : IxDataStreamSerializeAlertDataC
    {
    public override Object createObject()
    {
      return new AlertC();
    }
    public override Object createArray(int size)
    {
      return new AlertC[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      base.read(strm, obj);
      AlertC alertC = (AlertC)obj;
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      base.write(strm, obj);
      AlertC alertC = (AlertC)obj;
    }
  }
}

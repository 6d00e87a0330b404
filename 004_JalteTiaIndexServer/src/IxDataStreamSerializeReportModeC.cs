using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeReportModeC : IxDataStream.Serialize
    {
    public override Object createObject()
    {
      return new ReportModeC();
    }
    public override Object createArray(int size)
    {
      return new ReportModeC[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      ReportModeC reportModeC = (ReportModeC)obj;
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      ReportModeC reportModeC = (ReportModeC)obj;
    }
  }
}

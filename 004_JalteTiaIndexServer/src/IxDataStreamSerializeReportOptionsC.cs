using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeReportOptionsC : IxDataStream.Serialize
    {
        public override Object createObject()
        {
          return new ReportOptionsC();
        }
        public override Object createArray(int size)
        {
          return new ReportOptionsC[size];
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
          ReportOptionsC reportOptionsC = (ReportOptionsC)obj;
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
          ReportOptionsC reportOptionsC = (ReportOptionsC)obj;
        }
    }
}

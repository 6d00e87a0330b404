using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeCounterInfoC : IxDataStream.Serialize
    {
        public override Object createObject()
        {
          return new CounterInfoC();
        }
        public override Object createArray(int size)
        {
          return new CounterInfoC[size];
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
          CounterInfoC counterInfoC = (CounterInfoC)obj;
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
          CounterInfoC counterInfoC = (CounterInfoC)obj;
        }
    }
}

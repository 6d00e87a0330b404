using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeValuesOfObjKeyOptions : IxDataStreamSerializeValueClass
    {
        public override Object createObject()
        {
          return new ValuesOfObjKeyOptions();
        }
        public override Object createArray(int size)
        {
          return new ValuesOfObjKeyOptions[size];
        }
        public override void read(IxDataStream.Input strm, Object obj)
        {
            base.read(strm, obj);
            ValuesOfObjKeyOptions valuesOfObjKeyOptions = (ValuesOfObjKeyOptions)obj;
        }
        public override void write(IxDataStream.Output strm, Object obj)
        {
            base.write(strm, obj);
            ValuesOfObjKeyOptions valuesOfObjKeyOptions = (ValuesOfObjKeyOptions)obj;
        }
    }
}

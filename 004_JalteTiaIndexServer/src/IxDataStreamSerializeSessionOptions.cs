/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeSessionOptions : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new SessionOptions();
        }

        public override object createArray(int size)
        {
            return new SessionOptions[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            SessionOptions val = (SessionOptions)obj;
            val.options = (KeyValue[])strm.readArrayObject();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            SessionOptions val = (SessionOptions)obj;
            strm.writeArrayObject(val.options);
        }
    }
}

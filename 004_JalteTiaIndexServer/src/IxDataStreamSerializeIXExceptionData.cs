using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeIXExceptionData : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new IXExceptionData(); }
        public override object createArray(int size) { return new IXExceptionData[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            IXExceptionData val = (IXExceptionData)obj;
            val.callId = strm.readString();
            val.details = strm.readString();
            val.exceptionType = strm.readInt();
            val.message = strm.readString();
            val.ticket = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            IXExceptionData val = (IXExceptionData)obj;
            strm.writeString(val.callId);
            strm.writeString(val.details);
            strm.writeInt(val.exceptionType);
            strm.writeString(val.message);
            strm.writeString(val.ticket);
        }
    }
}

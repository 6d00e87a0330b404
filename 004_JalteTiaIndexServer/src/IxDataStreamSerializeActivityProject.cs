using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeActivityProject : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new ActivityProject(); }
        public override object createArray(int size) { return new ActivityProject[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            ActivityProject val = (ActivityProject)obj;
            val.major = strm.readInt();
            val.minor = strm.readInt();
            val.optValue = strm.readString();
            val.project = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            ActivityProject val = (ActivityProject)obj;
            strm.writeInt(val.major);
            strm.writeInt(val.minor);
            strm.writeString(val.optValue);
            strm.writeString(val.project);
        }
    }
}

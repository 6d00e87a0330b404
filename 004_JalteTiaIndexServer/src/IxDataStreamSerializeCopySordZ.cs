/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeCopySordZ : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new CopySordZ();
        }

        public override object createArray(int size)
        {
            return new CopySordZ[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            CopySordZ val = (CopySordZ)obj;
            val.bset = strm.readLong();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            CopySordZ val = (CopySordZ)obj;
            strm.writeLong(val.bset);
        }
    }
}

/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFileData : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new FileData();
        }

        public override object createArray(int size)
        {
            return new FileData[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            FileData val = (FileData)obj;
            val.contentType = strm.readString();
            val.data = strm.readArrayByte();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            FileData val = (FileData)obj;
            strm.writeString(val.contentType);
            strm.writeArrayByte(val.data);
        }
    }
}

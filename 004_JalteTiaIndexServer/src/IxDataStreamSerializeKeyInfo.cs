/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeKeyInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new KeyInfo();
        }

        public override object createArray(int size)
        {
            return new KeyInfo[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            KeyInfo val = (KeyInfo)obj;
            val.id = strm.readInt();
            val.name = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            KeyInfo val = (KeyInfo)obj;
            strm.writeInt(val.id);
            strm.writeString(val.name);
        }
    }
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeCryptInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new CryptInfo(); }
        public override object createArray(int size) { return new CryptInfo[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            CryptInfo val = (CryptInfo)obj;
            val.id = strm.readInt();
            val.keyInfo = strm.readString();
            val.name = strm.readString();
            val.pwd = strm.readString();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            CryptInfo val = (CryptInfo)obj;
            strm.writeInt(val.id);
            strm.writeString(val.keyInfo);
            strm.writeString(val.name);
            strm.writeString(val.pwd);
        }
    }
}

using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeAny : IxDataStreamSerializeValueClass
    {
        public override object createObject() { return new Any(); }
        public override object createArray(int size) { return new Any[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            Any val = (Any)obj;
            val.anyArray = (Any[])strm.readArrayObject();
            val.booleanValue = strm.readBoolean();
            val.byteArray = strm.readArrayByte();
            val.doubleValue = strm.readDouble();
            val.intValue = strm.readInt();
            val.longValue = strm.readLong();
            val.objectValue = (ValueClass)strm.readObject();
            val.stringValue = strm.readString();
            val.type = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            Any val = (Any)obj;
            strm.writeArrayObject(val.anyArray);
            strm.writeBoolean(val.booleanValue);
            strm.writeArrayByte(val.byteArray);
            strm.writeDouble(val.doubleValue);
            strm.writeInt(val.intValue);
            strm.writeLong(val.longValue);
            strm.writeObject(val.objectValue);
            strm.writeString(val.stringValue);
            strm.writeInt(val.type);
        }
    }
}

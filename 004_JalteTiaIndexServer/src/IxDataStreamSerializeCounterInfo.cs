namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeCounterInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new CounterInfo();
        }
        public override object createArray(int size)
        {
            return new CounterInfo[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            CounterInfo tmp = (CounterInfo)obj;
            tmp.name = strm.readString();
            tmp.value = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            CounterInfo tmp = (CounterInfo)obj;
            strm.writeString(tmp.name);
            strm.writeInt(tmp.value);
        }
    }
}

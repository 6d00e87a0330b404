using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeReminderDataC : IxDataStream.Serialize
    {
        public override object createObject() { return new ReminderDataC(); }
        public override object createArray(int size) { return new ReminderDataC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            ReminderDataC val = (ReminderDataC)obj;
            val.lnDesc = strm.readInt();
            val.lnName = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            ReminderDataC val = (ReminderDataC)obj;
            strm.writeInt(val.lnDesc);
            strm.writeInt(val.lnName);
        }
    }
}

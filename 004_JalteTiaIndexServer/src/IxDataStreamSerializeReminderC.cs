using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeReminderC : IxDataStreamSerializeReminderDataC
    {
        public override object createObject() { return new ReminderC(); }
        public override object createArray(int size) { return new ReminderC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            ReminderC val = (ReminderC)obj;
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            ReminderC val = (ReminderC)obj;
        }
    }
}

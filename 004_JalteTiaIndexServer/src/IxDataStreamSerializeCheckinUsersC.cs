using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeCheckinUsersC : IxDataStream.Serialize
    {
        public override object createObject() { return new CheckinUsersC(); }
        public override object createArray(int size) { return new CheckinUsersC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            CheckinUsersC val = (CheckinUsersC)obj;
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            CheckinUsersC val = (CheckinUsersC)obj;
        }
    }
}

/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializePhysDelDataC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new PhysDelDataC();
        }

        public override object createArray(int size)
        {
            return new PhysDelDataC[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            PhysDelDataC val = (PhysDelDataC)obj;
            val.lnGuid = strm.readInt();
            val.lnTStamp = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            PhysDelDataC val = (PhysDelDataC)obj;
            strm.writeInt(val.lnGuid);
            strm.writeInt(val.lnTStamp);
        }
    }
}

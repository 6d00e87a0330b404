using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeObjDataC : IxDataStream.Serialize
    {
        public override object createObject() { return new ObjDataC(); }
        public override object createArray(int size) { return new ObjDataC[size]; }

        public override void read(IxDataStream.Input strm, object obj)
        {
            ObjDataC val = (ObjDataC)obj;
            val.lnAcl = strm.readInt();
            val.lnGuid = strm.readInt();
            val.lnInternalDesc = strm.readInt();
            val.lnName = strm.readInt();
            val.lnSDesc = strm.readInt();
            val.lnSName = strm.readInt();
            val.lnSReg = strm.readInt();
            val.lnTStamp = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            ObjDataC val = (ObjDataC)obj;
            strm.writeInt(val.lnAcl);
            strm.writeInt(val.lnGuid);
            strm.writeInt(val.lnInternalDesc);
            strm.writeInt(val.lnName);
            strm.writeInt(val.lnSDesc);
            strm.writeInt(val.lnSName);
            strm.writeInt(val.lnSReg);
            strm.writeInt(val.lnTStamp);
        }
    }
}

/******************** TOOL-GENERATED FILE - DO NOT CHANGE! ********************/
using JalteTia.IndexServer;

namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeServerState : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new ServerState();
        }

        public override object createArray(int size)
        {
            return new ServerState[size];
        }

        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            ServerState val = (ServerState)obj;
            val.action = strm.readString();
            val.actionId = strm.readInt();
            val.subKey = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            ServerState val = (ServerState)obj;
            strm.writeString(val.action);
            strm.writeInt(val.actionId);
            strm.writeInt(val.subKey);
        }
    }
}

using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "WorkFlowHead"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeWorkFlowHead : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new WorkFlowHead();
        }

        public override object createArray(int size)
        {
            return new WorkFlowHead[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            base.read(strm, obj);
            var a = (WorkFlowHead)obj;
            if (strm.longVersion >= 7000000014L) a.actServerId = strm.readString();
            a.flowId = strm.readInt();
            a.guid = strm.readString();
            a.status = strm.readInt();
            a.tStamp = strm.readString();
            if (strm.longVersion >= 7000000014L) a.type = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            base.write(strm, obj);
            var a = (WorkFlowHead)obj;
            if (strm.longVersion >= 7000000014L) strm.writeString(a.actServerId);
            strm.writeInt(a.flowId);
            strm.writeString(a.guid);
            strm.writeInt(a.status);
            strm.writeString(a.tStamp);
            if (strm.longVersion >= 7000000014L) strm.writeInt(a.type);
        }

    }

}

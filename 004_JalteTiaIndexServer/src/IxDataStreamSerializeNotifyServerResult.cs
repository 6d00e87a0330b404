using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "NotifyServerResult"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeNotifyServerResult : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new NotifyServerResult();
        }

        public override object createArray(int size)
        {
            return new NotifyServerResult[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            base.read(strm, obj);
            var a = (NotifyServerResult)obj;
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            base.write(strm, obj);
            var a = (NotifyServerResult)obj;
        }

    }

}

using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "EditInfoEswOptions"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeEditInfoEswOptions : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new EditInfoEswOptions();
        }

        public override object createArray(int size)
        {
            return new EditInfoEswOptions[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a = (EditInfoEswOptions)obj;
            if (strm.longVersion >= 7000040024L) a.reserved = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (EditInfoEswOptions)obj;
            if (strm.longVersion >= 7000040024L) strm.writeInt(a.reserved);
        }

    }

}

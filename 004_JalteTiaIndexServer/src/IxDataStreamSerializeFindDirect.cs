using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "FindDirect"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeFindDirect : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new FindDirect();
        }

        public override object createArray(int size)
        {
            return new FindDirect[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a = (FindDirect)obj;
            a.query = strm.readString();
            a.searchInFulltext = strm.readBoolean();
            a.searchInIndex = strm.readBoolean();
            a.searchInMemo = strm.readBoolean();
            a.searchInNotes = strm.readBoolean();
            a.searchInSordName = strm.readBoolean();
            a.searchInVersions = strm.readBoolean();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (FindDirect)obj;
            strm.writeString(a.query);
            strm.writeBoolean(a.searchInFulltext);
            strm.writeBoolean(a.searchInIndex);
            strm.writeBoolean(a.searchInMemo);
            strm.writeBoolean(a.searchInNotes);
            strm.writeBoolean(a.searchInSordName);
            strm.writeBoolean(a.searchInVersions);
        }

    }

}

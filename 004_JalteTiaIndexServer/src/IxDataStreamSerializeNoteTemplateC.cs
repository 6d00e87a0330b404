using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>It's a class for serialising IndexServer-objects of type "NoteTemplateC"</summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
    internal class IxDataStreamSerializeNoteTemplateC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new NoteTemplateC();
        }

        public override object createArray(int size)
        {
            return new NoteTemplateC[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a = (NoteTemplateC)obj;
            a.lnName = strm.readInt();
            a.lnText = strm.readInt();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (NoteTemplateC)obj;
            strm.writeInt(a.lnName);
            strm.writeInt(a.lnText);
        }

    }

}

using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    [GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeNoteC : IxDataStreamSerializeNoteDataC
    {
    public override Object createObject()
    {
      return new NoteC();
    }
    public override Object createArray(int size)
    {
      return new NoteC[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      base.read(strm, obj);
      NoteC noteC = (NoteC)obj;
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      base.write(strm, obj);
      NoteC noteC = (NoteC)obj;
    }
  }
}

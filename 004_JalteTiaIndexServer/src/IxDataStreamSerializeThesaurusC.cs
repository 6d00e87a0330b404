using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeThesaurusC : IxDataStream.Serialize {

  public override Object createObject() {
    return new ThesaurusC();
  }

  public override Object createArray(int size) {
    return new ThesaurusC[size];
  }

  public override void read( Input strm, Object obj ) {
    ThesaurusC value = (ThesaurusC)obj;
    value.lnCompare = strm.readInt();
    value.lnData = strm.readInt();
  }

  public override void write( Output strm, Object obj ) {
    ThesaurusC value = (ThesaurusC)obj;
    strm.writeInt( value.lnCompare );
    strm.writeInt( value.lnData );
  }
}
}

using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeWFNodeMatrixC : IxDataStream.Serialize {

  public override Object createObject() {
    return new WFNodeMatrixC();
  }

  public override Object createArray(int size) {
    return new WFNodeMatrixC[size];
  }

  public override void read( Input strm, Object obj ) {
    WFNodeMatrixC value = (WFNodeMatrixC)obj;
  }

  public override void write( Output strm, Object obj ) {
    WFNodeMatrixC value = (WFNodeMatrixC)obj;
  }
}
}

using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeExportOptionsC : IxDataStream.Serialize {

  public override Object createObject() {
    return new ExportOptionsC();
  }

  public override Object createArray(int size) {
    return new ExportOptionsC[size];
  }

  public override void read( Input strm, Object obj ) {
    ExportOptionsC value = (ExportOptionsC)obj;
  }

  public override void write( Output strm, Object obj ) {
    ExportOptionsC value = (ExportOptionsC)obj;
  }
}
}

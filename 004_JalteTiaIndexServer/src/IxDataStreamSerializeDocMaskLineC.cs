using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeDocMaskLineC : IxDataStreamSerializeDocMaskLineDataC {

  public override Object createObject() {
    return new DocMaskLineC();
  }

  public override Object createArray(int size) {
    return new DocMaskLineC[size];
  }

  public override void read( Input strm, Object obj ) {
    base.read(strm, obj);
    DocMaskLineC value = (DocMaskLineC)obj;
    if (strm.longVersion >= 7000000006L) value.lnAcl = strm.readInt();
  }

  public override void write( Output strm, Object obj ) {
    base.write(strm, obj);
    DocMaskLineC value = (DocMaskLineC)obj;
    if (strm.longVersion >= 7000000006L) strm.writeInt( value.lnAcl );
  }
}
}

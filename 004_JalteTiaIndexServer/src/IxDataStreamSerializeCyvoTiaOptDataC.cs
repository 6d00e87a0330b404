using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeCyvoTiaOptDataC : IxDataStream.Serialize {

  public override Object createObject() {
    return new CyvoTiaOptDataC();
  }

  public override Object createArray(int size) {
    return new CyvoTiaOptDataC[size];
  }

  public override void read( Input strm, Object obj ) {
    CyvoTiaOptDataC value = (CyvoTiaOptDataC)obj;
    value.lnRemark = strm.readInt();
    value.lnValue = strm.readInt();
  }

  public override void write( Output strm, Object obj ) {
    CyvoTiaOptDataC value = (CyvoTiaOptDataC)obj;
    strm.writeInt( value.lnRemark );
    strm.writeInt( value.lnValue );
  }
}
}

using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeReportErpCode : IxDataStreamSerializeValueClass {

  public override Object createObject() {
    return new ReportErpCode();
  }

  public override Object createArray(int size) {
    return new ReportErpCode[size];
  }

  public override void read( Input strm, Object obj ) {
    base.read(strm, obj);
    ReportErpCode value = (ReportErpCode)obj;
    value.id = strm.readInt();
    value.limited = strm.readBoolean();
    value.name = strm.readString();
    value.verbose = strm.readBoolean();
  }

  public override void write( Output strm, Object obj ) {
    base.write(strm, obj);
    ReportErpCode value = (ReportErpCode)obj;
    strm.writeInt( value.id );
    strm.writeBoolean( value.limited );
    strm.writeString( value.name );
    strm.writeBoolean( value.verbose );
  }
}
}

using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeDocHistoryC : IxDataStream.Serialize {

  public override Object createObject() {
    return new DocHistoryC();
  }

  public override Object createArray(int size) {
    return new DocHistoryC[size];
  }

  public override void read( Input strm, Object obj ) {
    DocHistoryC value = (DocHistoryC)obj;
    value.lnComment = strm.readInt();
    value.lnDocMD5 = strm.readInt();
    value.lnGuid = strm.readInt();
    value.lnTStamp = strm.readInt();
    value.lnVersion = strm.readInt();
  }

  public override void write( Output strm, Object obj ) {
    DocHistoryC value = (DocHistoryC)obj;
    strm.writeInt( value.lnComment );
    strm.writeInt( value.lnDocMD5 );
    strm.writeInt( value.lnGuid );
    strm.writeInt( value.lnTStamp );
    strm.writeInt( value.lnVersion );
  }
}
}

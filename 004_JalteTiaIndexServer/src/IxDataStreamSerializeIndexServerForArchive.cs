using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeIndexServerForArchive : IxDataStreamSerializeValueClass {

  public override Object createObject() {
    return new IndexServerForArchive();
  }

  public override Object createArray(int size) {
    return new IndexServerForArchive[size];
  }

  public override void read( Input strm, Object obj ) {
    base.read(strm, obj);
    IndexServerForArchive value = (IndexServerForArchive)obj;
    value.arcName = strm.readString();
    value.url = strm.readString();
  }

  public override void write( Output strm, Object obj ) {
    base.write(strm, obj);
    IndexServerForArchive value = (IndexServerForArchive)obj;
    strm.writeString( value.arcName );
    strm.writeString( value.url );
  }
}
}

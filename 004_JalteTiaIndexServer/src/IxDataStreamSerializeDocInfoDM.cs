using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeDocInfoDM : IxDataStreamSerializeValueClass {

  public override Object createObject() {
    return new DocInfoDM();
  }

  public override Object createArray(int size) {
    return new DocInfoDM[size];
  }

  public override void read( Input strm, Object obj ) {
    base.read(strm, obj);
    DocInfoDM value = (DocInfoDM)obj;
    value.createDateIso = strm.readString();
    if (strm.longVersion >= 6000097L) value.encrSet = strm.readInt();
    value.ext = strm.readString();
    if (strm.longVersion >= 6000097L) value.extOrig = strm.readString();
    value.fclip = strm.readString();
    if (strm.longVersion >= 7000040006L) value.fulltextContentSize = strm.readInt();
    if (strm.longVersion >= 7000040006L) value.fulltextContentTStamp = strm.readString();
    value.guid = strm.readString();
    value.id = strm.readInt();
    value.lastAccessIso = strm.readString();
    value.lastUpdateIso = strm.readString();
    value.md5 = strm.readString();
    value.owner = strm.readInt();
    value.pathId = strm.readInt();
    value.pathId2 = strm.readInt();
    if (strm.longVersion >= 7000026001L) value.previewExt = strm.readString();
    if (strm.longVersion >= 7000026001L) value.previewSize = strm.readInt();
    value.size = strm.readInt();
    if (strm.longVersion >= 6000097L) value.sizeOrig = strm.readInt();
  }

  public override void write( Output strm, Object obj ) {
    base.write(strm, obj);
    DocInfoDM value = (DocInfoDM)obj;
    strm.writeString( value.createDateIso );
    if (strm.longVersion >= 6000097L) strm.writeInt( value.encrSet );
    strm.writeString( value.ext );
    if (strm.longVersion >= 6000097L) strm.writeString( value.extOrig );
    strm.writeString( value.fclip );
    if (strm.longVersion >= 7000040006L) strm.writeInt( value.fulltextContentSize );
    if (strm.longVersion >= 7000040006L) strm.writeString( value.fulltextContentTStamp );
    strm.writeString( value.guid );
    strm.writeInt( value.id );
    strm.writeString( value.lastAccessIso );
    strm.writeString( value.lastUpdateIso );
    strm.writeString( value.md5 );
    strm.writeInt( value.owner );
    strm.writeInt( value.pathId );
    strm.writeInt( value.pathId2 );
    if (strm.longVersion >= 7000026001L) strm.writeString( value.previewExt );
    if (strm.longVersion >= 7000026001L) strm.writeInt( value.previewSize );
    strm.writeInt( value.size );
    if (strm.longVersion >= 6000097L) strm.writeInt( value.sizeOrig );
  }
}
}

using System;

namespace JalteTia.IndexServer {

[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")] 
internal class IxDataStreamSerializeWorkFlowNodeMatrix : IxDataStreamSerializeValueClass {

  public override Object createObject() {
    return new WorkFlowNodeMatrix();
  }

  public override Object createArray(int size) {
    return new WorkFlowNodeMatrix[size];
  }

  public override void read( Input strm, Object obj ) {
    base.read(strm, obj);
    WorkFlowNodeMatrix value = (WorkFlowNodeMatrix)obj;
    value.flowId = strm.readInt();
    value.isNext = strm.readInt();
    value.nodeId = strm.readInt();
    value.succ_0 = strm.readInt();
    value.succ_1 = strm.readInt();
    value.succ_10 = strm.readInt();
    value.succ_11 = strm.readInt();
    value.succ_12 = strm.readInt();
    value.succ_13 = strm.readInt();
    value.succ_14 = strm.readInt();
    value.succ_15 = strm.readInt();
    value.succ_16 = strm.readInt();
    value.succ_17 = strm.readInt();
    value.succ_18 = strm.readInt();
    value.succ_19 = strm.readInt();
    value.succ_2 = strm.readInt();
    value.succ_3 = strm.readInt();
    value.succ_4 = strm.readInt();
    value.succ_5 = strm.readInt();
    value.succ_6 = strm.readInt();
    value.succ_7 = strm.readInt();
    value.succ_8 = strm.readInt();
    value.succ_9 = strm.readInt();
    value.succType = strm.readInt();
    value.terminate = strm.readInt();
    if (strm.longVersion >= 7000000008L) value.versionId = strm.readInt();
  }

  public override void write( Output strm, Object obj ) {
    base.write(strm, obj);
    WorkFlowNodeMatrix value = (WorkFlowNodeMatrix)obj;
    strm.writeInt( value.flowId );
    strm.writeInt( value.isNext );
    strm.writeInt( value.nodeId );
    strm.writeInt( value.succ_0 );
    strm.writeInt( value.succ_1 );
    strm.writeInt( value.succ_10 );
    strm.writeInt( value.succ_11 );
    strm.writeInt( value.succ_12 );
    strm.writeInt( value.succ_13 );
    strm.writeInt( value.succ_14 );
    strm.writeInt( value.succ_15 );
    strm.writeInt( value.succ_16 );
    strm.writeInt( value.succ_17 );
    strm.writeInt( value.succ_18 );
    strm.writeInt( value.succ_19 );
    strm.writeInt( value.succ_2 );
    strm.writeInt( value.succ_3 );
    strm.writeInt( value.succ_4 );
    strm.writeInt( value.succ_5 );
    strm.writeInt( value.succ_6 );
    strm.writeInt( value.succ_7 );
    strm.writeInt( value.succ_8 );
    strm.writeInt( value.succ_9 );
    strm.writeInt( value.succType );
    strm.writeInt( value.terminate );
    if (strm.longVersion >= 7000000008L) strm.writeInt( value.versionId );
  }
}
}

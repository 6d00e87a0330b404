/*
 * Serializes and replays a startWorkFlow call on IXServicePortIF. read and write use one order:
 * ci, templFlowId, flowName, objId, the int result, then the exception text. execute passes the
 * three strings to startWorkFlow in that same order and stores the int it returns. When the call
 * throws, the exception text is set and the result stays at its previous value, which is 0 on a
 * fresh object.
 */
namespace JalteTia.IndexServer {
using System;
// Generated serialization code: IxDataStreamMethod
internal class IxDataStreamMethodIXServicePortIFStartWorkFlow : IxDataStream.Method {
  // method arguments:
  internal ClientInfo ci;
  /// <summary>
  /// String here is System.String, the same type as string in the other files.
  /// </summary>
  internal String templFlowId;
  internal String flowName;
  internal String objId;
  // result value
  internal int ixdatastreamMethodReturn;
  // method exception
  internal String ixdatastreamMethodException;
  public override Object createObject() {
    return new IxDataStreamMethodIXServicePortIFStartWorkFlow();
  }

  public override Object createArray(int size) {
    return new IxDataStreamMethodIXServicePortIFStartWorkFlow[size];
  }

  public override void read(IxDataStream.Input strm, Object obj) {
    IxDataStreamMethodIXServicePortIFStartWorkFlow o =
      (IxDataStreamMethodIXServicePortIFStartWorkFlow) obj;
    o.ci = (ClientInfo) strm.readObject();
    o.templFlowId = strm.readString();
    o.flowName = strm.readString();
    o.objId = strm.readString();
    o.ixdatastreamMethodReturn = strm.readInt();
    o.ixdatastreamMethodException = strm.readString();
  }

  public override void write(IxDataStream.Output strm, Object obj) {
    IxDataStreamMethodIXServicePortIFStartWorkFlow o =
      (IxDataStreamMethodIXServicePortIFStartWorkFlow) obj;
    strm.writeObject(o.ci);
    strm.writeString(o.templFlowId);
    strm.writeString(o.flowName);
    strm.writeString(o.objId);
    strm.writeInt(o.ixdatastreamMethodReturn);
    strm.writeString(o.ixdatastreamMethodException);
  }

  public override String getInterfaceName() {
    return "IXServicePortIF";
  }

  public override void execute(Object targetInterface) {
    try {
      IXServicePortIF o = (IXServicePortIF) targetInterface;
      this.ixdatastreamMethodReturn =
        o.startWorkFlow(this.ci, this.templFlowId, this.flowName, this.objId);
    } catch (System.Exception ex) {
      this.ixdatastreamMethodException = ex.ToString();
    } finally {
      // All four arguments are reference types and are cleared here; the int result is kept.
      ci = null;
      templFlowId = null;
      flowName = null;
      objId = null;
    }
  }
}
}

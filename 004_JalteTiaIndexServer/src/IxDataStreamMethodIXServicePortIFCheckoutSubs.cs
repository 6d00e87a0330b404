/*
 * Carries one checkoutSubs call of IXServicePortIF across an IxDataStream. read and write move the
 * arguments, the returned SubsInfo array and an exception text in one fixed order, and execute
 * runs the call on a target object. The same instance holds both the request and the reply. After
 * execute, only the result and exception fields still hold data.
 */
namespace JalteTia.IndexServer {
  using System;


  internal class IxDataStreamMethodIXServicePortIFCheckoutSubs
    : IxDataStream.Method
  {
    internal ClientInfo ci;
    internal string userId;
    internal LockZ lockZ;
    /// <summary>
    /// Set only by execute, from the checkoutSubs result; it stays untouched when the call throws.
    /// </summary>
    internal SubsInfo[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override object createObject() {
      return new IxDataStreamMethodIXServicePortIFCheckoutSubs();
    }

    public override object createArray(int size) {
      return new IxDataStreamMethodIXServicePortIFCheckoutSubs[size];
    }

    /// <summary>
    /// Fields must be read in exactly the order that write emits them, because the stream carries
    /// no field names.
    /// </summary>
    public override void read(IxDataStream.Input strm, object obj) {
      IxDataStreamMethodIXServicePortIFCheckoutSubs o = (IxDataStreamMethodIXServicePortIFCheckoutSubs)obj;
      o.ci = (ClientInfo)strm.readObject();
      o.userId = strm.readString();
      o.lockZ = (LockZ)strm.readObject();
      o.ixdatastreamMethodReturn = (SubsInfo[])strm.readArrayObject();
      o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj) {
      IxDataStreamMethodIXServicePortIFCheckoutSubs o = (IxDataStreamMethodIXServicePortIFCheckoutSubs)obj;
      strm.writeObject(o.ci);
      strm.writeString(o.userId);
      strm.writeObject(o.lockZ);
      strm.writeArrayObject(o.ixdatastreamMethodReturn);
      strm.writeString(o.ixdatastreamMethodException);
    }

    public override string getInterfaceName() {
      return "IXServicePortIF";
    }

    public override void execute(object targetInterface) {
      try {
        IXServicePortIF port = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = port.checkoutSubs(ci, userId, lockZ);
        }
      catch(Exception ixdatastreamMethodException) {
        this.ixdatastreamMethodException = ixdatastreamMethodException.ToString();
      }
      finally {
        ci = null;
        userId = null;
        lockZ = null;
      }
    }
  }
}

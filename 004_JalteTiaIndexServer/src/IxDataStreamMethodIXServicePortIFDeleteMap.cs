/*
 * Represents a deleteMap request on IXServicePortIF for an IxDataStream. The domain name, id, key
 * names and unlock lock travel with the client info, read and write handle them in one order, and
 * execute makes the call. deleteMap returns nothing, so this record has no return field and only
 * an exception text goes back.
 */
namespace JalteTia.IndexServer {
  using System;


  internal class IxDataStreamMethodIXServicePortIFDeleteMap
    : IxDataStream.Method
  {
    internal ClientInfo ci;
    internal string domainName;
    internal string id;
    internal string[] keyNames;
    internal LockZ unlockZ;
    /// <summary>
    /// The only reply field; it is assigned only when the cast or deleteMap throws.
    /// </summary>
    internal string ixdatastreamMethodException;

    public override object createObject() {
      return new IxDataStreamMethodIXServicePortIFDeleteMap();
    }

    public override object createArray(int size) {
      return new IxDataStreamMethodIXServicePortIFDeleteMap[size];
    }

    public override void read(IxDataStream.Input strm, object obj) {
      IxDataStreamMethodIXServicePortIFDeleteMap o = (IxDataStreamMethodIXServicePortIFDeleteMap)obj;
      o.ci = (ClientInfo)strm.readObject();
      o.domainName = strm.readString();
      o.id = strm.readString();
      // keyNames uses the string-array call rather than readArrayObject, to match writeArrayString
      // in write.
      o.keyNames = strm.readArrayString();
      o.unlockZ = (LockZ)strm.readObject();
      o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj) {
      IxDataStreamMethodIXServicePortIFDeleteMap o = (IxDataStreamMethodIXServicePortIFDeleteMap)obj;
      strm.writeObject(o.ci);
      strm.writeString(o.domainName);
      strm.writeString(o.id);
      strm.writeArrayString(o.keyNames);
      strm.writeObject(o.unlockZ);
      strm.writeString(o.ixdatastreamMethodException);
    }

    public override string getInterfaceName() {
      return "IXServicePortIF";
    }

    public override void execute(object targetInterface) {
      try {
        IXServicePortIF port = (IXServicePortIF)targetInterface;
        // Nothing is stored from this call, so success shows only as the exception field not being
        // set here.
        port.deleteMap(ci, domainName, id, keyNames, unlockZ);
        }
      catch(Exception ixdatastreamMethodException) {
        this.ixdatastreamMethodException = ixdatastreamMethodException.ToString();
      }
      finally {
        ci = null;
        domainName = null;
        id = null;
        keyNames = null;
        unlockZ = null;
      }
    }
  }
}

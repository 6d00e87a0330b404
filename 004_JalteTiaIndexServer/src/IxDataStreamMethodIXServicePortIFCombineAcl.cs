/*
 * Packages a combineAcl call on IXServicePortIF for transport over an IxDataStream; the call takes
 * two AclItem arrays plus options and yields a CombineAclResult. read and write share one field
 * order, with the arrays going through the array-object calls. execute runs the call against the
 * given target and keeps only its result or exception text.
 */
namespace JalteTia.IndexServer {
  using System;


  internal class IxDataStreamMethodIXServicePortIFCombineAcl
    : IxDataStream.Method
  {
    internal ClientInfo ci;
    /// <summary>
    /// lhs and rhs are passed to combineAcl in this order and written to the stream in the same
    /// order, so swapping them changes both the call and the wire layout.
    /// </summary>
    internal AclItem[] lhs;
    internal AclItem[] rhs;
    internal CombineAclOptions options;
    internal CombineAclResult ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override object createObject() {
      return new IxDataStreamMethodIXServicePortIFCombineAcl();
    }

    public override object createArray(int size) {
      return new IxDataStreamMethodIXServicePortIFCombineAcl[size];
    }

    public override void read(IxDataStream.Input strm, object obj) {
      IxDataStreamMethodIXServicePortIFCombineAcl o = (IxDataStreamMethodIXServicePortIFCombineAcl)obj;
      o.ci = (ClientInfo)strm.readObject();
      o.lhs = (AclItem[])strm.readArrayObject();
      o.rhs = (AclItem[])strm.readArrayObject();
      o.options = (CombineAclOptions)strm.readObject();
      o.ixdatastreamMethodReturn = (CombineAclResult)strm.readObject();
      o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj) {
      IxDataStreamMethodIXServicePortIFCombineAcl o = (IxDataStreamMethodIXServicePortIFCombineAcl)obj;
      strm.writeObject(o.ci);
      strm.writeArrayObject(o.lhs);
      strm.writeArrayObject(o.rhs);
      strm.writeObject(o.options);
      strm.writeObject(o.ixdatastreamMethodReturn);
      strm.writeString(o.ixdatastreamMethodException);
    }

    public override string getInterfaceName() {
      return "IXServicePortIF";
    }

    public override void execute(object targetInterface) {
      try {
        IXServicePortIF port = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = port.combineAcl(ci, lhs, rhs, options);
        }
      catch(Exception ixdatastreamMethodException) {
        this.ixdatastreamMethodException = ixdatastreamMethodException.ToString();
      }
      finally {
        // This block runs after success or failure, leaving only the result and exception fields
        // set for the reply.
        ci = null;
        lhs = null;
        rhs = null;
        options = null;
      }
    }
  }
}

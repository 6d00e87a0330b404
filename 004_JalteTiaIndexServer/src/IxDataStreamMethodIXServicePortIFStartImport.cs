using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  class IxDataStreamMethodIXServicePortIFStartImport : IxDataStream.Method
  {
    internal JalteTia.IndexServer.ClientInfo ci;
    internal String filingPath;
    internal int guidMethod;
    internal long options;
    internal String ixdatastreamMethodReturn;
    internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFStartImport();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFStartImport[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFStartImport ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFStartImport)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      ixdatastreamMethod.filingPath = strm.readString();
      ixdatastreamMethod.guidMethod = strm.readInt();
      ixdatastreamMethod.options = strm.readLong();
      // The result string sits between the long options and the exception text; write emits the
      // same sequence, and reading an int or long out of place would shift every following value.
      ixdatastreamMethod.ixdatastreamMethodReturn = strm.readString();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFStartImport ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFStartImport)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeString(ixdatastreamMethod.filingPath);
      strm.writeInt(ixdatastreamMethod.guidMethod);
      strm.writeLong(ixdatastreamMethod.options);
      strm.writeString(ixdatastreamMethod.ixdatastreamMethodReturn);
      strm.writeString(ixdatastreamMethod.ixdatastreamMethodException);
    }
    public override String getInterfaceName()
    {
      return "IXServicePortIF";
    }
    public override void execute(Object targetInterface)
    {
      try {
      try {
      IXServicePortIF servicePortIF = (IXServicePortIF)targetInterface;
      ixdatastreamMethodReturn = servicePortIF.startImport(ci, filingPath, guidMethod, options);
      } catch (Exception ixDataStreamException) {
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        // Only the reference arguments are cleared; guidMethod and options are value types and
        // keep their numbers after the call.
        ci = null;
        filingPath = null;
      }
    }
  }
}

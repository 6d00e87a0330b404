using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFGetSessionOptions : IxDataStream.Method
    {
        internal JalteTia.IndexServer.ClientInfo ci;
        internal SessionOptions ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFGetSessionOptions();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFGetSessionOptions[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFGetSessionOptions ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFGetSessionOptions)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      // The value is read as a generic object and then cast, so a non-null object of another type
      // at this position fails with an invalid cast rather than yielding wrong data.
      ixdatastreamMethod.ixdatastreamMethodReturn = (SessionOptions)strm.readObject();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFGetSessionOptions ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFGetSessionOptions)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeObject(ixdatastreamMethod.ixdatastreamMethodReturn);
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
      ixdatastreamMethodReturn = servicePortIF.getSessionOptions(ci);
      } catch (Exception ixDataStreamException) {
        // Exceptions are turned into text here and not rethrown, so execute itself does not fail
        // when the call fails.
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        ci = null;
      }
    }
  }
}

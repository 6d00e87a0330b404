using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFDeleteCounters : IxDataStream.Method
    {
        internal JalteTia.IndexServer.ClientInfo ci;
        internal String[] counterNames;
        internal JalteTia.IndexServer.LockZ unlockZ;
        /// <summary>
        /// This is the only outcome sent back for this void call: it stays unset when the call
        /// succeeds and holds the exception's ToString text when it fails.
        /// </summary>
        internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFDeleteCounters();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFDeleteCounters[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFDeleteCounters ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFDeleteCounters)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      ixdatastreamMethod.counterNames = strm.readArrayString();
      ixdatastreamMethod.unlockZ = (JalteTia.IndexServer.LockZ)strm.readObject();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFDeleteCounters ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFDeleteCounters)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeArrayString(ixdatastreamMethod.counterNames);
      strm.writeObject(ixdatastreamMethod.unlockZ);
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
      servicePortIF.deleteCounters(ci, counterNames, unlockZ);
      } catch (Exception ixDataStreamException) {
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        // This runs whether the call succeeded or threw, so the arguments are dropped after use
        // and a write after execute carries nulls for them next to the exception text.
        ci = null;
        counterNames = null;
        unlockZ = null;
      }
    }
  }
}

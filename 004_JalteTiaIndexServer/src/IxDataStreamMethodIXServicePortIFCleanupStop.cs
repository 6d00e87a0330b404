/*
 * Carries one cleanupStop call on IXServicePortIF: fields hold the client info argument, the
 * boolean result and any exception text, read and write move them through an IxDataStream in one
 * fixed order, and execute runs the call on a target object. Once execute finishes, ci is null, so
 * a later write sends only the result and the exception text.
 */
using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFCleanupStop : IxDataStream.Method
    {
        internal JalteTia.IndexServer.ClientInfo ci;
        internal bool ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFCleanupStop();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFCleanupStop[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFCleanupStop ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFCleanupStop)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      // Read and write use the same order, argument then result then exception text; changing one
      // side alone misaligns every later field.
      ixdatastreamMethod.ixdatastreamMethodReturn = strm.readBoolean();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFCleanupStop ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFCleanupStop)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeBoolean(ixdatastreamMethod.ixdatastreamMethodReturn);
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
      ixdatastreamMethodReturn = servicePortIF.cleanupStop(ci);
      } catch (Exception ixDataStreamException) {
        // Any exception, including a failed cast of the target, is kept as text rather than
        // rethrown, and the result stays false on a fresh object.
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        ci = null;
      }
    }
  }
}

using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber : IxDataStream.Method
    {
        internal JalteTia.IndexServer.ClientInfo ci;
        /// <summary>
        /// This is a value type, so the finally block in execute cannot clear it; it keeps the id
        /// after the call while ci is set to null.
        /// </summary>
        internal long subsId;
        internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      ixdatastreamMethod.subsId = strm.readLong();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeLong(ixdatastreamMethod.subsId);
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
      // The cast sits inside the try, so a target that is not an IXServicePortIF ends up as
      // exception text instead of escaping execute.
      servicePortIF.deleteEventBusSubscriber(ci, subsId);
      } catch (Exception ixDataStreamException) {
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        ci = null;
      }
    }
  }
}

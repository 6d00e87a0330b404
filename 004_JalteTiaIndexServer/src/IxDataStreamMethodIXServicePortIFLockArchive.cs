using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFLockArchive : IxDataStream.Method
    {
        internal JalteTia.IndexServer.ClientInfo ci;
        internal String keyId;
        /// <summary>
        /// Holds the int the call returned; when the call throws it keeps its prior value, 0 on a
        /// fresh object, so a 0 alone does not show success without checking the exception text.
        /// </summary>
        internal int ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFLockArchive();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFLockArchive[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFLockArchive ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFLockArchive)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      ixdatastreamMethod.keyId = strm.readString();
      ixdatastreamMethod.ixdatastreamMethodReturn = strm.readInt();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFLockArchive ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFLockArchive)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeString(ixdatastreamMethod.keyId);
      strm.writeInt(ixdatastreamMethod.ixdatastreamMethodReturn);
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
      ixdatastreamMethodReturn = servicePortIF.lockArchive(ci, keyId);
      } catch (Exception ixDataStreamException) {
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        // Both the string and the client info arguments are dropped after the call, whether it
        // returned or threw.
        ci = null;
        keyId = null;
      }
    }
  }
}

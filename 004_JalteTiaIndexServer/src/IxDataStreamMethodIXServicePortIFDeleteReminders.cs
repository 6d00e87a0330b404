using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFDeleteReminders : IxDataStream.Method
    {
        internal JalteTia.IndexServer.ClientInfo ci;
        internal int[] reminderIds;
        internal JalteTia.IndexServer.LockZ unlockZ;
        internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFDeleteReminders();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFDeleteReminders[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFDeleteReminders ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFDeleteReminders)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      ixdatastreamMethod.reminderIds = strm.readArrayInt();
      ixdatastreamMethod.unlockZ = (JalteTia.IndexServer.LockZ)strm.readObject();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFDeleteReminders ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFDeleteReminders)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeArrayInt(ixdatastreamMethod.reminderIds);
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
      servicePortIF.deleteReminders(ci, reminderIds, unlockZ);
      } catch (Exception ixDataStreamException) {
        // A failure becomes the exception's ToString text stored on the object, so callers learn
        // of it only by reading this field.
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        // Clears ci and unlockZ after the call whether or not it threw; reminderIds is left as it
        // is.
        ci = null;
        unlockZ = null;
      }
    }
  }
}

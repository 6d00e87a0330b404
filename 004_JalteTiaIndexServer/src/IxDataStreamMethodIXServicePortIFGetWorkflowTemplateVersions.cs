using System;
using System.CodeDom.Compiler;

using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions : IxDataStream.Method
    {
        internal JalteTia.IndexServer.ClientInfo ci;
        internal String flowId;
        internal bool onlyDeleted;
        internal JalteTia.IndexServer.WFVersion[] ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
    public override Object createObject()
    {
      return new IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions();
    }
    public override Object createArray(int size)
    {
      return new IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions[size];
    }
    public override void read(IxDataStream.Input strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions)obj;
      ixdatastreamMethod.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
      ixdatastreamMethod.flowId = strm.readString();
      ixdatastreamMethod.onlyDeleted = strm.readBoolean();
      // The cast succeeds only when the stream yields null or an array whose runtime type is
      // WFVersion[].
      ixdatastreamMethod.ixdatastreamMethodReturn = (JalteTia.IndexServer.WFVersion[])strm.readArrayObject();
      ixdatastreamMethod.ixdatastreamMethodException = strm.readString();
    }
    public override void write(IxDataStream.Output strm, Object obj)
    {
      IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions ixdatastreamMethod = (IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions)obj;
      strm.writeObject(ixdatastreamMethod.ci);
      strm.writeString(ixdatastreamMethod.flowId);
      strm.writeBoolean(ixdatastreamMethod.onlyDeleted);
      strm.writeArrayObject(ixdatastreamMethod.ixdatastreamMethodReturn);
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
      // If the call throws, the previous array, null on a fresh object, stays in place and the
      // exception text is set instead.
      ixdatastreamMethodReturn = servicePortIF.getWorkflowTemplateVersions(ci, flowId, onlyDeleted);
      } catch (Exception ixDataStreamException) {
        ixdatastreamMethodException = ixDataStreamException.ToString();
      }    } finally {
        ci = null;
        flowId = null;
      }
    }
  }
}

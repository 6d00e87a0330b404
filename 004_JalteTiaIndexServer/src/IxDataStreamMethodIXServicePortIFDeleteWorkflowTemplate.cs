/*
 * Carries a deleteWorkflowTemplate call on IXServicePortIF across an IxDataStream. read and write
 * share the order ci, flowId, versionId, unlockZ, then the exception text. execute invokes the
 * call with those four arguments, saves any thrown exception as text and clears the arguments in
 * finally. There is no result field, so a call that did not throw leaves
 * ixdatastreamMethodException at its prior value, which is null on a fresh object.
 */
using System;

namespace JalteTia.IndexServer
{
// Generated serialization code: IxDataStreamMethod
internal class IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    internal string flowId;
    internal string versionId;
    internal LockZ unlockZ;
    // method exception
    internal string ixdatastreamMethodException;
    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate o =
          (IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate)obj;
        o.ci = (ClientInfo)strm.readObject();
        o.flowId = strm.readString();
        // flowId and versionId are both strings in adjacent slots, so changing the order in only
        // read or only write would silently swap them rather than fail.
        o.versionId = strm.readString();
        o.unlockZ = (LockZ)strm.readObject();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate o =
          (IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate)obj;
        strm.writeObject(o.ci);
        strm.writeString(o.flowId);
        strm.writeString(o.versionId);
        strm.writeObject(o.unlockZ);
        strm.writeString(o.ixdatastreamMethodException);
    }

    public override string getInterfaceName()
    {
        return "IXServicePortIF";
    }

    public override void execute(object targetInterface)
    {
        try
        {
            IXServicePortIF o = (IXServicePortIF)targetInterface;
            o.deleteWorkflowTemplate(this.ci, this.flowId, this.versionId, this.unlockZ);
        }
        catch (Exception ex)
        {
            // Only the failure text is recorded; a successful call adds nothing new to the object.
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            ci = null;
            flowId = null;
            versionId = null;
            unlockZ = null;
        }
    }
}
}

/*
 * Carries one onAfterEndEditWorkFlowNode call on an IXServerEvents target as a serializable
 * object. read and write move the five arguments and the exception text through an IxDataStream,
 * in one fixed order. execute replays the call against a target. There is no result field, so a
 * failure shows only as the text in ixdatastreamMethodException. After execute the reference
 * arguments are cleared, so only nodeId and the exception text remain set.
 */
using System;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode : IxDataStream.Method
{
    // method arguments:
    internal IXServerEventsContext ec;
    internal WFDiagram workflow;
    /// <summary>
    /// nodeId is a value type, so execute's finally block leaves it unchanged, and a write after
    /// execute still sends the original node number.
    /// </summary>
    internal int nodeId;
    internal Sord sord;
    internal SordZ sordZ;
    // method exception
    internal string ixdatastreamMethodException;

    public override object createObject()
    {
        return new IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode o = (IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode)obj;
        o.ec = (IXServerEventsContext)strm.readObject();
        o.workflow = (WFDiagram)strm.readObject();
        o.nodeId = strm.readInt();
        o.sord = (Sord)strm.readObject();
        o.sordZ = (SordZ)strm.readObject();
        // The exception text comes last in both read and write, and the two orders must match
        // field for field.
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode o = (IxDataStreamMethodIXServerEventsOnAfterEndEditWorkFlowNode)obj;
        strm.writeObject(o.ec);
        strm.writeObject(o.workflow);
        strm.writeInt(o.nodeId);
        strm.writeObject(o.sord);
        strm.writeObject(o.sordZ);
        strm.writeString(o.ixdatastreamMethodException);
    }

    public override string getInterfaceName()
    {
        return "IXServerEvents";
    }

    public override void execute(object targetInterface)
    {
        try
        {
            IXServerEvents o = (IXServerEvents)targetInterface;
            o.onAfterEndEditWorkFlowNode(this.ec, this.workflow, this.nodeId, this.sord, this.sordZ);
        }
        catch (Exception ex)
        {
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            ec = null;
            workflow = null;
            sord = null;
            sordZ = null;
        }
    }
}
}

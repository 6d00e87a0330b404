/*
 * Packs an executeScript call on IXServicePortIF for an IxDataStream. read and write handle ci,
 * the ExecuteScriptParams argument, the ExecuteScriptResult and the exception text in that order.
 * execute runs the call on a target and keeps either its result or its exception text. Both
 * arguments are cleared once execute ends.
 */
using System;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFExecuteScript : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    /// <summary>
    /// The @ prefix lets the C# keyword params serve as a field name; the field's actual name is
    /// params.
    /// </summary>
    internal ExecuteScriptParams @params;
    // result value
    internal ExecuteScriptResult ixdatastreamMethodReturn;
    // method exception
    internal string ixdatastreamMethodException;

    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFExecuteScript();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFExecuteScript[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFExecuteScript o =
          (IxDataStreamMethodIXServicePortIFExecuteScript)obj;
        o.ci = (ClientInfo)strm.readObject();
        o.@params = (ExecuteScriptParams)strm.readObject();
        o.ixdatastreamMethodReturn = (ExecuteScriptResult)strm.readObject();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFExecuteScript o =
          (IxDataStreamMethodIXServicePortIFExecuteScript)obj;
        strm.writeObject(o.ci);
        strm.writeObject(o.@params);
        strm.writeObject(o.ixdatastreamMethodReturn);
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
            // On an exception the result is not assigned and keeps its previous value.
            this.ixdatastreamMethodReturn = o.executeScript(this.ci, this.@params);
        }
        catch (Exception ex)
        {
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            ci = null;
            @params = null;
        }
    }
}
}

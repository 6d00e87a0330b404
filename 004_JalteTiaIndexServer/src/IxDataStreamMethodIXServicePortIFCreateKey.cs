/*
 * Wraps a createKey call on IXServicePortIF whose only argument is the client info. read and write
 * send ci, the KeyInfo result and the exception text in that order. execute fills either the
 * result or, on failure, the exception text, and then clears ci.
 */
using System;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCreateKey : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    // result value
    internal KeyInfo ixdatastreamMethodReturn;
    // method exception
    internal string ixdatastreamMethodException;

    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFCreateKey();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFCreateKey[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCreateKey o = (IxDataStreamMethodIXServicePortIFCreateKey)obj;
        o.ci = (ClientInfo)strm.readObject();
        // The result is read as an object and then cast; if the stream holds another type at this
        // spot, InvalidCastException is thrown here, outside any catch.
        o.ixdatastreamMethodReturn = (KeyInfo)strm.readObject();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCreateKey o = (IxDataStreamMethodIXServicePortIFCreateKey)obj;
        strm.writeObject(o.ci);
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
            this.ixdatastreamMethodReturn = o.createKey(this.ci);
        }
        catch (Exception ex)
        {
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            // Only ci is cleared; the KeyInfo result stays set after execute.
            ci = null;
        }
    }
}
}

/*
 * Packs a cookKeyword call on IXServicePortIF into an object that an IxDataStream can read and
 * write. The order is the same in both directions: the client info, the kwid string, the string
 * result, then the exception text. execute fills the result from the call; on failure it keeps the
 * exception text and leaves the result as it was. It then clears ci and kwid.
 */
using System;

namespace JalteTia.IndexServer
{
// Generated serialization code: IxDataStreamMethod
internal class IxDataStreamMethodIXServicePortIFCookKeyword : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    internal string kwid;
    // result value
    internal string ixdatastreamMethodReturn;
    // method exception
    internal string ixdatastreamMethodException;
    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFCookKeyword();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFCookKeyword[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCookKeyword o =
          (IxDataStreamMethodIXServicePortIFCookKeyword)obj;
        o.ci = (ClientInfo)strm.readObject();
        o.kwid = strm.readString();
        // The result slot travels in both directions, so a request carries whatever it holds,
        // which is null on an object from createObject.
        o.ixdatastreamMethodReturn = strm.readString();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCookKeyword o =
          (IxDataStreamMethodIXServicePortIFCookKeyword)obj;
        strm.writeObject(o.ci);
        strm.writeString(o.kwid);
        strm.writeString(o.ixdatastreamMethodReturn);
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
            this.ixdatastreamMethodReturn = o.cookKeyword(this.ci, this.kwid);
        }
        catch (Exception ex)
        {
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            ci = null;
            // The result and exception fields survive this cleanup; only the arguments are
            // dropped.
            kwid = null;
        }
    }
}
}

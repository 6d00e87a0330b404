/*
 * Moves a createDocMask call on IXServicePortIF through an IxDataStream and runs it on a target.
 * read and write handle ci, maskId, the DocMask result and the exception text in the same order.
 * execute stores either the returned DocMask or, if the call throws, the exception text. It then
 * clears both arguments and keeps those two output fields.
 */
using System;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCreateDocMask : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    internal string maskId;
    // result value
    internal DocMask ixdatastreamMethodReturn;
    // method exception
    internal string ixdatastreamMethodException;

    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFCreateDocMask();
    }

    /// <summary>
    /// Returns an array of size null slots; no elements are created.
    /// </summary>
    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFCreateDocMask[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCreateDocMask o = (IxDataStreamMethodIXServicePortIFCreateDocMask)obj;
        o.ci = (ClientInfo)strm.readObject();
        o.maskId = strm.readString();
        o.ixdatastreamMethodReturn = (DocMask)strm.readObject();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCreateDocMask o = (IxDataStreamMethodIXServicePortIFCreateDocMask)obj;
        strm.writeObject(o.ci);
        strm.writeString(o.maskId);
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
            // A null target also ends in the catch: casting null succeeds, and the call then
            // throws NullReferenceException.
            this.ixdatastreamMethodReturn = o.createDocMask(this.ci, this.maskId);
        }
        catch (Exception ex)
        {
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            ci = null;
            maskId = null;
        }
    }
}
}

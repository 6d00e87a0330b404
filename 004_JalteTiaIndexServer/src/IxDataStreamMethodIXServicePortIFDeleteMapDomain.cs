/*
 * Serializes a deleteMapDomain call on IXServicePortIF and replays it on a target. read and write
 * move ci, domainName and unlockZ, then the exception text; there is no result field. execute
 * turns any exception from the cast or the call into text and then clears the three arguments. An
 * error is therefore visible only through ixdatastreamMethodException.
 */
using System;

namespace JalteTia.IndexServer
{
// Generated serialization code: IxDataStreamMethod
internal class IxDataStreamMethodIXServicePortIFDeleteMapDomain : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    internal string domainName;
    internal LockZ unlockZ;
    // method exception
    internal string ixdatastreamMethodException;
    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFDeleteMapDomain();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFDeleteMapDomain[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFDeleteMapDomain o =
          (IxDataStreamMethodIXServicePortIFDeleteMapDomain)obj;
        o.ci = (ClientInfo)strm.readObject();
        o.domainName = strm.readString();
        o.unlockZ = (LockZ)strm.readObject();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFDeleteMapDomain o =
          (IxDataStreamMethodIXServicePortIFDeleteMapDomain)obj;
        // write only reads fields, so calling it after execute sends null for all three arguments,
        // because execute cleared them.
        strm.writeObject(o.ci);
        strm.writeString(o.domainName);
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
            // The call's return value, if any, is not kept.
            o.deleteMapDomain(this.ci, this.domainName, this.unlockZ);
        }
        catch (Exception ex)
        {
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            ci = null;
            domainName = null;
            unlockZ = null;
        }
    }
}
}

/*
 * Wraps one checkinSordTypes call to an IXServicePortIF target so that it can cross an
 * IxDataStream. read and write handle the client info, the SordType array and unlockZ in the same
 * order, followed by the exception text. No result is stored. execute records any thrown exception
 * as text and then clears all three arguments.
 */
using System;

namespace JalteTia.IndexServer
{
// Generated serialization code: IxDataStreamMethod
internal class IxDataStreamMethodIXServicePortIFCheckinSordTypes : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    internal SordType[] sordTypes;
    internal LockZ unlockZ;
    // method exception
    internal string ixdatastreamMethodException;
    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFCheckinSordTypes();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFCheckinSordTypes[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCheckinSordTypes o =
          (IxDataStreamMethodIXServicePortIFCheckinSordTypes)obj;
        o.ci = (ClientInfo)strm.readObject();
        // The array goes through readArrayObject rather than readObject, and it must pair with
        // writeArrayObject at the same position in write.
        o.sordTypes = (SordType[])strm.readArrayObject();
        o.unlockZ = (LockZ)strm.readObject();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCheckinSordTypes o =
          (IxDataStreamMethodIXServicePortIFCheckinSordTypes)obj;
        strm.writeObject(o.ci);
        strm.writeArrayObject(o.sordTypes);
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
            // If the target is not an IXServicePortIF, this cast fails inside the try, so the
            // InvalidCastException becomes the exception text instead of escaping.
            IXServicePortIF o = (IXServicePortIF)targetInterface;
            o.checkinSordTypes(this.ci, this.sordTypes, this.unlockZ);
        }
        catch (Exception ex)
        {
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            ci = null;
            sordTypes = null;
            unlockZ = null;
        }
    }
}
}

/*
 * Serializes and replays a copySord call on IXServicePortIF. read and write move ci, newParentId,
 * objId, copyInfo, copySordZ, the int result and the exception text in one shared order. execute
 * runs the call against a given target. The int result defaults to 0 and stays 0 when the call
 * throws, so only ixdatastreamMethodException tells a failed call from one that returned 0.
 */
using System;

namespace JalteTia.IndexServer
{
// Generated serialization code: IxDataStreamMethod
internal class IxDataStreamMethodIXServicePortIFCopySord : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    internal string newParentId;
    internal string objId;
    internal CopyInfo copyInfo;
    internal CopySordZ copySordZ;
    // result value
    internal int ixdatastreamMethodReturn;
    // method exception
    internal string ixdatastreamMethodException;
    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFCopySord();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFCopySord[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCopySord o =
          (IxDataStreamMethodIXServicePortIFCopySord)obj;
        o.ci = (ClientInfo)strm.readObject();
        o.newParentId = strm.readString();
        o.objId = strm.readString();
        o.copyInfo = (CopyInfo)strm.readObject();
        o.copySordZ = (CopySordZ)strm.readObject();
        // The result is read in the same slot where write uses writeInt; moving it would shift
        // every later field.
        o.ixdatastreamMethodReturn = strm.readInt();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCopySord o =
          (IxDataStreamMethodIXServicePortIFCopySord)obj;
        strm.writeObject(o.ci);
        strm.writeString(o.newParentId);
        strm.writeString(o.objId);
        strm.writeObject(o.copyInfo);
        strm.writeObject(o.copySordZ);
        strm.writeInt(o.ixdatastreamMethodReturn);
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
            this.ixdatastreamMethodReturn = o.copySord(this.ci, this.newParentId,
                this.objId, this.copyInfo, this.copySordZ);
        }
        catch (Exception ex)
        {
            // ToString keeps the exception type, message and stack trace, not just the message.
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            // Every reference argument is cleared here; the int result is a value type and is kept
            // for a later write.
            this.ci = null;
            this.newParentId = null;
            this.objId = null;
            this.copyInfo = null;
            this.copySordZ = null;
        }
    }
}
}

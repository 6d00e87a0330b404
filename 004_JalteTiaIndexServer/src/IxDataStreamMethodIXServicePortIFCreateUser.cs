/*
 * Lets a createUser call on IXServicePortIF travel through an IxDataStream and be replayed. read
 * and write share one layout: ci, rightsAsUserId, the UserInfo result, then the exception text.
 * execute calls createUser with the two arguments and stores either the result or the exception
 * text. In every case it then nulls ci and rightsAsUserId.
 */
using System;

namespace JalteTia.IndexServer
{
// Generated serialization code: IxDataStreamMethod
internal class IxDataStreamMethodIXServicePortIFCreateUser : IxDataStream.Method
{
    // method arguments:
    internal ClientInfo ci;
    internal string rightsAsUserId;
    // result value
    internal UserInfo ixdatastreamMethodReturn;
    // method exception
    internal string ixdatastreamMethodException;
    public override object createObject()
    {
        return new IxDataStreamMethodIXServicePortIFCreateUser();
    }

    public override object createArray(int size)
    {
        return new IxDataStreamMethodIXServicePortIFCreateUser[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCreateUser o =
          (IxDataStreamMethodIXServicePortIFCreateUser)obj;
        o.ci = (ClientInfo)strm.readObject();
        o.rightsAsUserId = strm.readString();
        o.ixdatastreamMethodReturn = (UserInfo)strm.readObject();
        o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
        IxDataStreamMethodIXServicePortIFCreateUser o =
          (IxDataStreamMethodIXServicePortIFCreateUser)obj;
        strm.writeObject(o.ci);
        strm.writeString(o.rightsAsUserId);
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
            // If createUser throws, the result keeps its previous value, which is null on an
            // object from createObject.
            this.ixdatastreamMethodReturn = o.createUser(this.ci, this.rightsAsUserId);
        }
        catch (Exception ex)
        {
            this.ixdatastreamMethodException = ex.ToString();
        }
        finally
        {
            // finally runs on success and on failure, so the arguments are gone whether or not the
            // call threw.
            ci = null;
            rightsAsUserId = null;
        }
    }
}
}

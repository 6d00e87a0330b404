/*
 * Wraps a checkoutUserProfile call on IXServicePortIF so it can cross an IxDataStream. write and
 * read move the client info, the profile, the lock, the returned profile and an exception text in
 * the same sequence, and execute performs the call. Argument and reply fields share one object,
 * and execute clears the arguments once the call ends.
 */
namespace JalteTia.IndexServer {
  using System;


  internal class IxDataStreamMethodIXServicePortIFCheckoutUserProfile
    : IxDataStream.Method
  {
    internal ClientInfo ci;
    internal UserProfile userProfile;
    internal LockZ lockZ;
    internal UserProfile ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override object createObject() {
      return new IxDataStreamMethodIXServicePortIFCheckoutUserProfile();
    }

    public override object createArray(int size) {
      return new IxDataStreamMethodIXServicePortIFCheckoutUserProfile[size];
    }

    public override void read(IxDataStream.Input strm, object obj) {
      IxDataStreamMethodIXServicePortIFCheckoutUserProfile o = (IxDataStreamMethodIXServicePortIFCheckoutUserProfile)obj;
      o.ci = (ClientInfo)strm.readObject();
      o.userProfile = (UserProfile)strm.readObject();
      o.lockZ = (LockZ)strm.readObject();
      o.ixdatastreamMethodReturn = (UserProfile)strm.readObject();
      o.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj) {
      IxDataStreamMethodIXServicePortIFCheckoutUserProfile o = (IxDataStreamMethodIXServicePortIFCheckoutUserProfile)obj;
      strm.writeObject(o.ci);
      strm.writeObject(o.userProfile);
      strm.writeObject(o.lockZ);
      strm.writeObject(o.ixdatastreamMethodReturn);
      strm.writeString(o.ixdatastreamMethodException);
    }

    public override string getInterfaceName() {
      return "IXServicePortIF";
    }

    /// <summary>
    /// Any exception is kept as its ToString text instead of escaping, including an
    /// InvalidCastException when targetInterface is not an IXServicePortIF. The finally block then
    /// drops the three argument references, whether or not the call succeeded.
    /// </summary>
    public override void execute(object targetInterface) {
      try {
        IXServicePortIF port = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = port.checkoutUserProfile(ci, userProfile, lockZ);
        }
      catch(Exception ixdatastreamMethodException) {
        this.ixdatastreamMethodException = ixdatastreamMethodException.ToString();
      }
      finally {
        ci = null;
        userProfile = null;
        lockZ = null;
      }
    }
  }
}

/*
 * Carries one IXServicePortIF.checkinSord call. read and write move the client info, the sord, its
 * sordZ, the unlock setting, the int result and the exception text through the stream in one
 * matching order. execute invokes the call on a target. It records either the return value or the
 * exception text, then releases the four argument references.
 */
using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>
    /// Serializer class for method IXServicePortIF::checkinSord.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFCheckinSord : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal Sord       sord;
        internal SordZ      sordZ;
        internal LockZ      unlockZ;
        /// <summary>
        /// An int defaults to 0, and a failed call does not overwrite it. A 0 here therefore means
        /// nothing unless the exception field is also checked.
        /// </summary>
        internal int        ixdatastreamMethodReturn;
        internal string     ixdatastreamMethodException;

        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckinSord();
        }

        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckinSord[size];
        }

        /// <summary>
        /// Must mirror write field for field. The stream holds no names, so any reordering reads
        /// values into the wrong fields.
        /// </summary>
        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a                        = (IxDataStreamMethodIXServicePortIFCheckinSord)obj;
                a.ci                     = (ClientInfo)strm.readObject();
                a.sord                   = (Sord)strm.readObject();
                a.sordZ                  = (SordZ)strm.readObject();
                a.unlockZ                = (LockZ)strm.readObject();
                // The result and the exception text are read as well, so the same object can
                // decode a reply after the call has run elsewhere.
                a.ixdatastreamMethodReturn    = strm.readInt();
                a.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (IxDataStreamMethodIXServicePortIFCheckinSord)obj;
                strm.writeObject(a.ci);
                strm.writeObject(a.sord);
                strm.writeObject(a.sordZ);
                strm.writeObject(a.unlockZ);
                strm.writeInt(a.ixdatastreamMethodReturn);
                strm.writeString(a.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }

        public override void execute(Object targetInterface)
        {
            // An invalid cast or any exception thrown by checkinSord is caught below, so execute
            // itself does not throw.
            try
            {
                var xIntf = (IXServicePortIF)targetInterface;
                    ixdatastreamMethodReturn = xIntf.checkinSord(
                        ci,
                        sord,
                        sordZ,
                        unlockZ);
            }
            catch (Exception e)
            {
                // The full ToString text keeps the type, message and stack trace of the failure.
                ixdatastreamMethodException = e.ToString();
            }
            finally 
            {
                // Cleared in both outcomes, so the object keeps no references to the inputs after
                // the call.
                ci = null;
                sord = null;
                sordZ = null;
                unlockZ = null;
            }
        }

    }

}

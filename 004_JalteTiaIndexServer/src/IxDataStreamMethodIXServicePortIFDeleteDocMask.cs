/*
 * Carries one IXServicePortIF.deleteDocMask call. read and write move the client info, the mask
 * id, a second mask id, the unlock setting, the boolean result and the exception text in a fixed
 * order. execute invokes the call on the target. It stores the boolean result or the exception
 * text, then clears the four argument references.
 */
using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>
    /// Serializer class for method IXServicePortIF::deleteDocMask.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFDeleteDocMask : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal string     maskId;
        /// <summary>
        /// Passed to the call next to maskId. Both are plain strings read one after the other, so
        /// their order in read and write must not be swapped.
        /// </summary>
        internal string     assignMaskId;
        internal LockZ      unlockZ;
        /// <summary>
        /// A bool defaults to false and is not written when the call throws. A false here is only
        /// meaningful together with an empty exception field.
        /// </summary>
        internal bool       ixdatastreamMethodReturn;
        internal string     ixdatastreamMethodException;

        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFDeleteDocMask();
        }

        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFDeleteDocMask[size];
        }

        /// <summary>
        /// Must stay in the same order as write, because values carry no field names in the stream.
        /// </summary>
        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a                        = (IxDataStreamMethodIXServicePortIFDeleteDocMask)obj;
                a.ci                     = (ClientInfo)strm.readObject();
                a.maskId                 = strm.readString();
                a.assignMaskId           = strm.readString();
                a.unlockZ                = (LockZ)strm.readObject();
                // The boolean result is read right after the unlock setting, as write places it
                // there.
                a.ixdatastreamMethodReturn    = strm.readBoolean();
                a.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (IxDataStreamMethodIXServicePortIFDeleteDocMask)obj;
                strm.writeObject(a.ci);
                strm.writeString(a.maskId);
                strm.writeString(a.assignMaskId);
                strm.writeObject(a.unlockZ);
                strm.writeBoolean(a.ixdatastreamMethodReturn);
                strm.writeString(a.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }

        /// <summary>
        /// execute never throws, because both the cast and deleteDocMask run inside the try.
        /// </summary>
        public override void execute(Object targetInterface)
        {
            try
            {
                var xIntf = (IXServicePortIF)targetInterface;
                    ixdatastreamMethodReturn = xIntf.deleteDocMask(
                        ci,
                        maskId,
                        assignMaskId,
                        unlockZ);
            }
            catch (Exception e)
            {
                // Keeps the full text of the failure, including the stack trace.
                ixdatastreamMethodException = e.ToString();
            }
            finally 
            {
                // Runs in both outcomes and releases the four argument references.
                ci = null;
                maskId = null;
                assignMaskId = null;
                unlockZ = null;
            }
        }

    }

}

/*
 * Wraps one checkoutReplNames call for an IXServicePortIF target as a stream object. read and
 * write carry the client info, the lock argument, the returned ReplSetName array and the exception
 * text, in that fixed order. execute invokes the method on the target it receives. It stores
 * either the array or the exception text, then releases the two arguments.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFCheckoutReplNames
        : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal LockZ lockZ;
        /// <summary>
        /// Read and written with the stream's array calls. readArrayObject's result is cast to
        /// ReplSetName[], so the element type must match what the other side wrote.
        /// </summary>
        internal ReplSetName[] ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutReplNames();
        }

        public override Object createArray(Int32 size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutReplNames[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            // Field order must match write: ci, lockZ, result, exception text.
            IxDataStreamMethodIXServicePortIFCheckoutReplNames omth = (IxDataStreamMethodIXServicePortIFCheckoutReplNames)obj;
            omth.ci = (ClientInfo)strm.readObject();
            omth.lockZ = (LockZ)strm.readObject();
            omth.ixdatastreamMethodReturn = (ReplSetName[])strm.readArrayObject();
            omth.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServicePortIFCheckoutReplNames omth = (IxDataStreamMethodIXServicePortIFCheckoutReplNames)obj;
            strm.writeObject(omth.ci);
            strm.writeObject(omth.lockZ);
            strm.writeArrayObject(omth.ixdatastreamMethodReturn);
            strm.writeString(omth.ixdatastreamMethodException);
        }

        public override String getInterfaceName()
        {
            return "IXServicePortIF";
        }

        public override void execute(Object targetInterface)
        {
            try
            {
                IXServicePortIF ifc = (IXServicePortIF)targetInterface;
                // Any exception, including a failed cast of the target, is caught below. It
                // becomes text instead of escaping execute.
                this.ixdatastreamMethodReturn = ifc.checkoutReplNames(this.ci, this.lockZ);
            }
            catch (System.Exception exc)
            {
                this.ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // Cleared after success or failure. The result and exception fields are left as
                // they are.
                this.ci = null;
                this.lockZ = null;
            }
        }
    }
}

/*
 * Wraps one checkoutStorage call for an IXServicePortIF target as a stream object. read and write
 * carry the client info, a string array of ids, the lock argument, the StoreInfo array result and
 * the exception text, in that order. execute calls the method on the target it is given. It stores
 * the result or the exception text, then clears the three inputs.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFCheckoutStorage
        : IxDataStream.Method
    {
        internal ClientInfo ci;
        /// <summary>
        /// Sent with the stream's string-array calls rather than as an object, so it is read with
        /// readArrayString and written with writeArrayString.
        /// </summary>
        internal string[] ids;
        internal LockZ lockZ;
        internal StoreInfo[] ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutStorage();
        }

        public override Object createArray(Int32 size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutStorage[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            // Order is ci, ids, lockZ, result, exception text. write uses the same order, and a
            // change to one side must be made on the other.
            IxDataStreamMethodIXServicePortIFCheckoutStorage omth = (IxDataStreamMethodIXServicePortIFCheckoutStorage)obj;
            omth.ci = (ClientInfo)strm.readObject();
            omth.ids = strm.readArrayString();
            omth.lockZ = (LockZ)strm.readObject();
            // The cast to StoreInfo[] depends on the writer having sent an array of that element
            // type in this position.
            omth.ixdatastreamMethodReturn = (StoreInfo[])strm.readArrayObject();
            omth.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServicePortIFCheckoutStorage omth = (IxDataStreamMethodIXServicePortIFCheckoutStorage)obj;
            strm.writeObject(omth.ci);
            strm.writeArrayString(omth.ids);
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
                this.ixdatastreamMethodReturn = ifc.checkoutStorage(this.ci, this.ids, this.lockZ);
            }
            catch (System.Exception exc)
            {
                // On failure only the exception text is set, and the result array keeps its
                // earlier value.
                this.ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // All three inputs, including the ids array, are released after the call whether
                // it succeeded or failed.
                this.ci = null;
                this.ids = null;
                this.lockZ = null;
            }
        }
    }
}

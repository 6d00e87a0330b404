/*
 * Wraps one checkoutColors call for an IXServicePortIF target as a stream object. read and write
 * carry the client info, the lock argument, the returned ColorData array and the exception text,
 * in that order. execute runs the call on the supplied target. Afterwards ci and lockZ are
 * cleared, while the result array and any exception text are kept.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFCheckoutColors
        : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal LockZ lockZ;
        /// <summary>
        /// The result is an array, so it goes through readArrayObject and writeArrayObject rather
        /// than the single-object calls. The cast after reading must match this element type.
        /// </summary>
        internal ColorData[] ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutColors();
        }

        public override Object createArray(Int32 size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutColors[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            // The read order must mirror write, since nothing in the stream labels the fields.
            IxDataStreamMethodIXServicePortIFCheckoutColors omth = (IxDataStreamMethodIXServicePortIFCheckoutColors)obj;
            omth.ci = (ClientInfo)strm.readObject();
            omth.lockZ = (LockZ)strm.readObject();
            omth.ixdatastreamMethodReturn = (ColorData[])strm.readArrayObject();
            omth.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServicePortIFCheckoutColors omth = (IxDataStreamMethodIXServicePortIFCheckoutColors)obj;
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
                this.ixdatastreamMethodReturn = ifc.checkoutColors(this.ci, this.lockZ);
            }
            catch (System.Exception exc)
            {
                // On failure the result array keeps its earlier value and only the exception text
                // is set.
                this.ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // Argument references are released after the call whether it succeeded or not.
                this.ci = null;
                this.lockZ = null;
            }
        }
    }
}

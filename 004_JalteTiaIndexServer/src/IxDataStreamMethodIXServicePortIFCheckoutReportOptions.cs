/*
 * Wraps one checkoutReportOptions call for an IXServicePortIF target as a stream object. read and
 * write move the client info, the lock argument, the ReportOptions result and the exception text,
 * in one fixed order. execute invokes the method on the target passed in. It keeps the result or
 * the exception text, then clears the two input references.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFCheckoutReportOptions
        : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal LockZ lockZ;
        /// <summary>
        /// A single object result, so unlike the array-returning calls it uses readObject and
        /// writeObject.
        /// </summary>
        internal ReportOptions ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutReportOptions();
        }

        public override Object createArray(Int32 size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutReportOptions[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            // The reads must follow write's order exactly, since the stream has no field tags: ci,
            // lockZ, result, then exception text.
            IxDataStreamMethodIXServicePortIFCheckoutReportOptions omth = (IxDataStreamMethodIXServicePortIFCheckoutReportOptions)obj;
            omth.ci = (ClientInfo)strm.readObject();
            omth.lockZ = (LockZ)strm.readObject();
            omth.ixdatastreamMethodReturn = (ReportOptions)strm.readObject();
            omth.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServicePortIFCheckoutReportOptions omth = (IxDataStreamMethodIXServicePortIFCheckoutReportOptions)obj;
            strm.writeObject(omth.ci);
            strm.writeObject(omth.lockZ);
            strm.writeObject(omth.ixdatastreamMethodReturn);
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
                // If checkoutReportOptions throws, the return field keeps its earlier value and
                // the catch below records the exception text.
                this.ixdatastreamMethodReturn = ifc.checkoutReportOptions(this.ci, this.lockZ);
            }
            catch (System.Exception exc)
            {
                this.ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // Runs after either outcome, so the inputs never outlive the call on this object.
                this.ci = null;
                this.lockZ = null;
            }
        }
    }
}

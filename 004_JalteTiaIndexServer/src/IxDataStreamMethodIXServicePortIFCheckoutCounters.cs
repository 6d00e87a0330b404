/*
 * Carries one IXServicePortIF.checkoutCounters call. read and write move the client info, the
 * counter names, the increment flag, the lock setting, the CounterInfo array result and the
 * exception text in one shared order. execute invokes the call on a target and stores the result
 * or the exception text. Afterwards the reference arguments are released.
 */
using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>
    /// Serializer class for method IXServicePortIF::checkoutCounters.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFCheckoutCounters : IxDataStream.Method
    {
        internal ClientInfo   ci;
        internal string[]     counterNames;
        /// <summary>
        /// A value type, so the finally block has nothing to clear for it. It keeps the value read
        /// from the stream after execute.
        /// </summary>
        internal bool         incrementCounters;
        internal LockZ        lockZ;
        /// <summary>
        /// Array of counter infos returned by the call. If the call throws, it keeps whatever it
        /// held before.
        /// </summary>
        internal CounterInfo[] ixdatastreamMethodReturn;
        internal string       ixdatastreamMethodException;

        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutCounters();
        }

        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutCounters[size];
        }

        /// <summary>
        /// Positions are fixed. The flag sits between the name array and the lock object, and write
        /// must put it in the same place.
        /// </summary>
        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a                        = (IxDataStreamMethodIXServicePortIFCheckoutCounters)obj;
                a.ci                     = (ClientInfo)strm.readObject();
                a.counterNames           = strm.readArrayString();
                // One boolean read from the stream; moving it would misalign the lock object and
                // everything after it.
                a.incrementCounters      = strm.readBoolean();
                a.lockZ                  = (LockZ)strm.readObject();
                a.ixdatastreamMethodReturn    = (CounterInfo[])strm.readArrayObject();
                a.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (IxDataStreamMethodIXServicePortIFCheckoutCounters)obj;
                strm.writeObject(a.ci);
                strm.writeArrayString(a.counterNames);
                strm.writeBoolean(a.incrementCounters);
                strm.writeObject(a.lockZ);
                strm.writeArrayObject(a.ixdatastreamMethodReturn);
                strm.writeString(a.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }

        /// <summary>
        /// The cast failing or checkoutCounters throwing both lead to the catch, so callers see
        /// failures only through the exception field.
        /// </summary>
        public override void execute(Object targetInterface)
        {
            try
            {
                var xIntf = (IXServicePortIF)targetInterface;
                    ixdatastreamMethodReturn = xIntf.checkoutCounters(
                        ci,
                        counterNames,
                        incrementCounters,
                        lockZ);
            }
            catch (Exception e)
            {
                // The ToString text includes the exception type, message and stack trace.
                ixdatastreamMethodException = e.ToString();
            }
            finally 
            {
                // Only the reference fields are nulled here; incrementCounters keeps its value.
                ci = null;
                counterNames = null;
                lockZ = null;
            }
        }

    }

}

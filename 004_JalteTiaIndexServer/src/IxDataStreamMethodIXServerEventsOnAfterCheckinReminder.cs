/*
 * Carries one onAfterCheckinReminder call of IXServerEvents through IxDataStream. read and write
 * move the five arguments and an exception text in one fixed order. execute invokes the call on a
 * target object that must implement IXServerEvents. createObject and createArray let the stream
 * layer build empty instances and arrays before read fills them. Any exception from the call
 * becomes text in ixdatastreamMethodException.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServerEventsOnAfterCheckinReminder : IxDataStream.Method
    {
        internal IXServerEventsContext ec;
        internal Reminder[] remiArray;
        internal Sord sord;
        internal SordZ sordZ;
        internal LockZ unlockZ;
        /// <summary>
        /// Set by read from the stream, or by execute from a caught exception. It is always the
        /// last value on the wire.
        /// </summary>
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServerEventsOnAfterCheckinReminder();
        }

        public override Object createArray(int size)
        {
            return new IxDataStreamMethodIXServerEventsOnAfterCheckinReminder[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            IxDataStreamMethodIXServerEventsOnAfterCheckinReminder val = (IxDataStreamMethodIXServerEventsOnAfterCheckinReminder)obj;
            // read consumes values in the order that write emits them. Changing one method without
            // the other misaligns every value that follows.
            val.ec = (IXServerEventsContext)strm.readObject();
            val.remiArray = (Reminder[])strm.readArrayObject();
            val.sord = (Sord)strm.readObject();
            val.sordZ = (SordZ)strm.readObject();
            val.unlockZ = (LockZ)strm.readObject();
            val.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServerEventsOnAfterCheckinReminder val = (IxDataStreamMethodIXServerEventsOnAfterCheckinReminder)obj;
            strm.writeObject(val.ec);
            strm.writeArrayObject(val.remiArray);
            strm.writeObject(val.sord);
            strm.writeObject(val.sordZ);
            strm.writeObject(val.unlockZ);
            strm.writeString(val.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServerEvents";
        }

        public override void execute(Object targetInterface)
        {
            try
            {
                IXServerEvents target = (IXServerEvents)targetInterface;
                // A failed cast of targetInterface is caught here as well, and it is recorded as
                // text like any other exception.
                target.onAfterCheckinReminder(ec, remiArray, sord, sordZ, unlockZ);
            }
            catch (Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                // The arguments are cleared whether or not the call throws, so a later write sends
                // null arguments together with the exception text.
                ec = null;
                remiArray = null;
                sord = null;
                sordZ = null;
                unlockZ = null;
            }
        }
    }
}

/*
 * Carries one onBeforeDeleteSord call of IXServerEvents through IxDataStream, with the parent
 * sord, the sord, a LockZ and DeleteOptions. read and write move these values and then the
 * exception text in one fixed order. execute casts the target, makes the call, and turns any
 * exception into text in ixdatastreamMethodException. createObject and createArray give the stream
 * layer empty instances.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServerEventsOnBeforeDeleteSord : IxDataStream.Method
    {
        internal IXServerEventsContext ec;
        internal Sord parentSord;
        internal Sord sord;
        internal LockZ unlockZ;
        internal DeleteOptions delOpts;
        /// <summary>
        /// Filled by read from the stream, or by execute when the cast or the call throws. write
        /// sends it after the arguments.
        /// </summary>
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServerEventsOnBeforeDeleteSord();
        }

        public override Object createArray(int size)
        {
            return new IxDataStreamMethodIXServerEventsOnBeforeDeleteSord[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            IxDataStreamMethodIXServerEventsOnBeforeDeleteSord val = (IxDataStreamMethodIXServerEventsOnBeforeDeleteSord)obj;
            // Each value must be read in exactly the order that write emits it, because a shift
            // misreads every later value.
            val.ec = (IXServerEventsContext)strm.readObject();
            val.parentSord = (Sord)strm.readObject();
            val.sord = (Sord)strm.readObject();
            val.unlockZ = (LockZ)strm.readObject();
            val.delOpts = (DeleteOptions)strm.readObject();
            val.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServerEventsOnBeforeDeleteSord val = (IxDataStreamMethodIXServerEventsOnBeforeDeleteSord)obj;
            strm.writeObject(val.ec);
            strm.writeObject(val.parentSord);
            strm.writeObject(val.sord);
            strm.writeObject(val.unlockZ);
            strm.writeObject(val.delOpts);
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
                // Any exception is kept as a string instead of being rethrown, so execute itself
                // returns normally.
                target.onBeforeDeleteSord(ec, parentSord, sord, unlockZ, delOpts);
            }
            catch (Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                // All reference arguments are cleared even after an exception, so only the
                // exception text remains meaningful for a later write.
                ec = null;
                parentSord = null;
                sord = null;
                unlockZ = null;
                delOpts = null;
            }
        }
    }
}

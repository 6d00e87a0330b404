/*
 * Carries one onAfterRefSord call of IXServerEvents through IxDataStream, using the old parent,
 * the new parent, the sord and a manual sort index. read and write keep one fixed order, with the
 * exception text last. execute runs the call on the target and stores any thrown exception as
 * text. createObject and createArray supply empty instances for the stream layer to fill.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServerEventsOnAfterRefSord : IxDataStream.Method
    {
        internal IXServerEventsContext ec;
        internal Sord parentSordOld;
        internal Sord parentSordNew;
        internal Sord sord;
        internal int manSortIndex;
        /// <summary>
        /// Filled by read from the stream, or by execute when the call or the target cast throws.
        /// </summary>
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServerEventsOnAfterRefSord();
        }

        public override Object createArray(int size)
        {
            return new IxDataStreamMethodIXServerEventsOnAfterRefSord[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            IxDataStreamMethodIXServerEventsOnAfterRefSord val = (IxDataStreamMethodIXServerEventsOnAfterRefSord)obj;
            val.ec = (IXServerEventsContext)strm.readObject();
            val.parentSordOld = (Sord)strm.readObject();
            val.parentSordNew = (Sord)strm.readObject();
            val.sord = (Sord)strm.readObject();
            // manSortIndex is the only value between the object reads that is read as a plain int.
            // It must stay in this position to match writeInt in write.
            val.manSortIndex = strm.readInt();
            val.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServerEventsOnAfterRefSord val = (IxDataStreamMethodIXServerEventsOnAfterRefSord)obj;
            strm.writeObject(val.ec);
            strm.writeObject(val.parentSordOld);
            strm.writeObject(val.parentSordNew);
            strm.writeObject(val.sord);
            strm.writeInt(val.manSortIndex);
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
                // The old and new parent sords are passed in the same order in which they were
                // read.
                target.onAfterRefSord(ec, parentSordOld, parentSordNew, sord, manSortIndex);
            }
            catch (Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                // Only the reference arguments are cleared, whether or not the call throws.
                // manSortIndex keeps its value for any later write.
                ec = null;
                parentSordOld = null;
                parentSordNew = null;
                sord = null;
            }
        }
    }
}

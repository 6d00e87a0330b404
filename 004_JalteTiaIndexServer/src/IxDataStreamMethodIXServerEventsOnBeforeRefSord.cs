/*
 * Carries one onBeforeRefSord call for an IXServerEvents target through an IxDataStream. read and
 * write move the arguments and an exception text in one fixed order. execute runs the call on the
 * object it is given. createObject and createArray give the stream blank instances and arrays for
 * read to fill.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServerEventsOnBeforeRefSord
        : IxDataStream.Method
    {
        internal IXServerEventsContext ec;
        internal Sord parentSordOld;
        internal Sord parentSordNew;
        internal Sord sord;
        internal Int32 manSortIndex;
        /// <summary>
        /// Holds the text of any exception from the target call. execute assigns nothing from the
        /// call, so this is the only output field.
        /// </summary>
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServerEventsOnBeforeRefSord();
        }

        public override Object createArray(Int32 size)
        {
            return new IxDataStreamMethodIXServerEventsOnBeforeRefSord[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            // Reads must follow the exact order of write, because the stream carries no field
            // names: ec, parentSordOld, parentSordNew, sord, manSortIndex, then the exception
            // text.
            IxDataStreamMethodIXServerEventsOnBeforeRefSord omth = (IxDataStreamMethodIXServerEventsOnBeforeRefSord)obj;
            omth.ec = (IXServerEventsContext)strm.readObject();
            omth.parentSordOld = (Sord)strm.readObject();
            omth.parentSordNew = (Sord)strm.readObject();
            omth.sord = (Sord)strm.readObject();
            omth.manSortIndex = strm.readInt();
            omth.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServerEventsOnBeforeRefSord omth = (IxDataStreamMethodIXServerEventsOnBeforeRefSord)obj;
            strm.writeObject(omth.ec);
            strm.writeObject(omth.parentSordOld);
            strm.writeObject(omth.parentSordNew);
            strm.writeObject(omth.sord);
            strm.writeInt(omth.manSortIndex);
            strm.writeString(omth.ixdatastreamMethodException);
        }

        public override String getInterfaceName()
        {
            return "IXServerEvents";
        }

        /// <summary>
        /// A failure in the target does not leave this method. Its text is stored in
        /// ixdatastreamMethodException and execute returns normally.
        /// </summary>
        public override void execute(Object targetInterface)
        {
            try
            {
                IXServerEvents ifc = (IXServerEvents)targetInterface;
                ifc.onBeforeRefSord(this.ec, this.parentSordOld, this.parentSordNew, this.sord, this.manSortIndex);
            }
            catch (Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // The object arguments are cleared whether or not the call failed. manSortIndex is
                // a value field and keeps its number.
                this.ec = null;
                this.parentSordOld = null;
                this.parentSordNew = null;
                this.sord = null;
            }
        }
    }
}

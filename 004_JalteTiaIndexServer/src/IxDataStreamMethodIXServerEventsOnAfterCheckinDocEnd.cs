/*
 * Carries one onAfterCheckinDocEnd call on IXServerEvents as a stream message. read and write move
 * the seven arguments and the exception text through an IxDataStream in one fixed order, and
 * execute replays the call on a target object. execute never lets an exception escape. It stores
 * the exception's text instead, then drops its references to every argument, whether or not the
 * call failed.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd : IxDataStream.Method
    {
        internal IXServerEventsContext ec;
        internal Sord sord;
        internal Sord sordDB;
        internal Sord parentSord;
        internal Document doc;
        internal SordZ sordZ;
        internal LockZ unlockZ;
        /// <summary>
        /// Null unless a failure was read from the stream or caught in execute; when set, it holds
        /// the full exc.ToString() text, so type, message and stack trace.
        /// </summary>
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd[size];
        }
        /// <summary>
        /// Fields are read in the same order write emits them, ending with the exception text;
        /// reordering either side alone misaligns every later field.
        /// </summary>
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd tmp = (IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd)obj;
            tmp.ec = (IXServerEventsContext)strm.readObject();
            tmp.sord = (Sord)strm.readObject();
            tmp.sordDB = (Sord)strm.readObject();
            tmp.parentSord = (Sord)strm.readObject();
            tmp.doc = (Document)strm.readObject();
            tmp.sordZ = (SordZ)strm.readObject();
            tmp.unlockZ = (LockZ)strm.readObject();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd tmp = (IxDataStreamMethodIXServerEventsOnAfterCheckinDocEnd)obj;
            strm.writeObject(tmp.ec);
            strm.writeObject(tmp.sord);
            strm.writeObject(tmp.sordDB);
            strm.writeObject(tmp.parentSord);
            strm.writeObject(tmp.doc);
            strm.writeObject(tmp.sordZ);
            strm.writeObject(tmp.unlockZ);
            strm.writeString(tmp.ixdatastreamMethodException);
        }
        public override string getInterfaceName()
        {
            return "IXServerEvents";
        }
        public override void execute(object targetInterface)
        {
            try
            {
                // A null target makes the call throw NullReferenceException, and a target of
                // another type throws InvalidCastException; both land in the catch below.
                IXServerEvents tmpInterface = (IXServerEvents)targetInterface;
                tmpInterface.onAfterCheckinDocEnd(ec, sord, sordDB, parentSord, doc, sordZ, unlockZ);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                ec = null;
                sord = null;
                sordDB = null;
                parentSord = null;
                doc = null;
                sordZ = null;
                unlockZ = null;
            }
        }
    }
}

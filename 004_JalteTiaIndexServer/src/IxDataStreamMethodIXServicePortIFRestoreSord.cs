/*
 * Carries one restoreSord call on IXServicePortIF. Client info, an object id string and
 * RestoreOptions go out with the bool result and the exception text, in the fixed order that read
 * and write share. execute calls restoreSord on the target, keeps the bool or the exception text,
 * and clears the three arguments.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFRestoreSord : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal string objId;
        internal RestoreOptions restoreOptions;
        /// <summary>
        /// For a new object this starts false. So false with no exception text means the call
        /// returned false, while false with exception text means it threw before returning.
        /// </summary>
        internal bool ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFRestoreSord();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFRestoreSord[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFRestoreSord tmp = (IxDataStreamMethodIXServicePortIFRestoreSord)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            tmp.objId = strm.readString();
            tmp.restoreOptions = (RestoreOptions)strm.readObject();
            tmp.ixdatastreamMethodReturn = strm.readBoolean();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFRestoreSord tmp = (IxDataStreamMethodIXServicePortIFRestoreSord)obj;
            strm.writeObject(tmp.ci);
            strm.writeString(tmp.objId);
            strm.writeObject(tmp.restoreOptions);
            strm.writeBoolean(tmp.ixdatastreamMethodReturn);
            strm.writeString(tmp.ixdatastreamMethodException);
        }
        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }
        public override void execute(object targetInterface)
        {
            try
            {
                IXServicePortIF tmpInterface = (IXServicePortIF)targetInterface;
                // A throw here skips the assignment, leaving the bool untouched.
                ixdatastreamMethodReturn = tmpInterface.restoreSord(ci, objId, restoreOptions);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // The bool result is not cleared, so it still reports the outcome after the
                // arguments are gone.
                ci = null;
                objId = null;
                restoreOptions = null;
            }
        }
    }
}

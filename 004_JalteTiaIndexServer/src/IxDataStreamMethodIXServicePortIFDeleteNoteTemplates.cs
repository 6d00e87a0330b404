/*
 * Carries one deleteNoteTemplates call on IXServicePortIF, whose arguments are client info, a user
 * id, a string array of ids and a LockZ. The call returns nothing, so the message has no result
 * field. The exception text is the only way a failure reaches the other side of the stream.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFDeleteNoteTemplates : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal string userId;
        internal string[] ids;
        internal LockZ unlockZ;
        /// <summary>
        /// Null after a successful call; exc.ToString() text when deleteNoteTemplates or the cast
        /// of the target throws.
        /// </summary>
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFDeleteNoteTemplates();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFDeleteNoteTemplates[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteNoteTemplates tmp = (IxDataStreamMethodIXServicePortIFDeleteNoteTemplates)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            // Position matters: userId is read as a string before the id array, mirroring write.
            tmp.userId = strm.readString();
            tmp.ids = strm.readArrayString();
            tmp.unlockZ = (LockZ)strm.readObject();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteNoteTemplates tmp = (IxDataStreamMethodIXServicePortIFDeleteNoteTemplates)obj;
            strm.writeObject(tmp.ci);
            strm.writeString(tmp.userId);
            strm.writeArrayString(tmp.ids);
            strm.writeObject(tmp.unlockZ);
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
                tmpInterface.deleteNoteTemplates(ci, userId, ids, unlockZ);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // All four arguments are reference types and all are cleared, whether or not the
                // call threw.
                ci = null;
                userId = null;
                ids = null;
                unlockZ = null;
            }
        }
    }
}

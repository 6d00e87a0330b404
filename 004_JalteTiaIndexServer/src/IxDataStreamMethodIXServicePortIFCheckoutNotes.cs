/*
 * Carries one IXServicePortIF.checkoutNotes call. read and write move the client info, object id,
 * note ids, note setting, lock setting, the Note array result and the exception text in one order.
 * execute passes the five arguments to the target. It stores the returned notes or the failure
 * text, then clears all five argument fields.
 */
using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>
    /// Serializer class for method IXServicePortIF::checkoutNotes.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFCheckoutNotes : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal string     objId;
        /// <summary>
        /// Ids of the notes to fetch. A null or empty array is passed to the call unchanged.
        /// </summary>
        internal string[]   noteIds;
        internal NoteZ      noteZ;
        internal LockZ      lockZ;
        /// <summary>
        /// The notes returned by the call. They are carried in the same stream layout as the
        /// arguments so the reply can travel back.
        /// </summary>
        internal Note[]     ixdatastreamMethodReturn;
        internal string     ixdatastreamMethodException;

        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutNotes();
        }

        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutNotes[size];
        }

        /// <summary>
        /// Each read matches the write at the same position. Adding a field means adding it at the
        /// same place in both methods.
        /// </summary>
        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a                        = (IxDataStreamMethodIXServicePortIFCheckoutNotes)obj;
                a.ci                     = (ClientInfo)strm.readObject();
                a.objId                  = strm.readString();
                // A string array read at this position, right after objId and before the note
                // setting.
                a.noteIds                = strm.readArrayString();
                a.noteZ                  = (NoteZ)strm.readObject();
                a.lockZ                  = (LockZ)strm.readObject();
                a.ixdatastreamMethodReturn    = (Note[])strm.readArrayObject();
                a.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (IxDataStreamMethodIXServicePortIFCheckoutNotes)obj;
                strm.writeObject(a.ci);
                strm.writeString(a.objId);
                strm.writeArrayString(a.noteIds);
                strm.writeObject(a.noteZ);
                strm.writeObject(a.lockZ);
                strm.writeArrayObject(a.ixdatastreamMethodReturn);
                strm.writeString(a.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }

        /// <summary>
        /// Both outcomes are handled inside execute, and no exception leaves this method.
        /// </summary>
        public override void execute(Object targetInterface)
        {
            try
            {
                var xIntf = (IXServicePortIF)targetInterface;
                    // The wrapper passes its fields straight through; it makes no checks on objId
                    // or noteIds before the call.
                    ixdatastreamMethodReturn = xIntf.checkoutNotes(
                        ci,
                        objId,
                        noteIds,
                        noteZ,
                        lockZ);
            }
            catch (Exception e)
            {
                // The failure is kept as its full ToString text. The result field is left as it
                // was.
                ixdatastreamMethodException = e.ToString();
            }
            finally 
            {
                // All five argument references are cleared once the call finishes, successful or
                // not.
                ci = null;
                objId = null;
                noteIds = null;
                noteZ = null;
                lockZ = null;
            }
        }

    }

}

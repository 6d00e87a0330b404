/*
 * Carries one IXServicePortIF.checkinNotes call as a single object. read and write move the five
 * arguments, the int array result and the exception text through an IxDataStream in one fixed
 * order. execute runs the call on a target object and stores either the result or the exception
 * text in the same fields. It then clears the argument references.
 */
using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>
    /// Serializer class for method IXServicePortIF::checkinNotes.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFCheckinNotes : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal string     objId;
        internal Note[]     notes;
        internal NoteZ      noteZ;
        internal LockZ      unlockZ;
        /// <summary>
        /// Set by execute from the call's return value. read and write carry it too, so one layout
        /// serves both the request and the reply.
        /// </summary>
        internal int[]      ixdatastreamMethodReturn;
        /// <summary>
        /// Stays untouched when the call returns normally; otherwise it holds the text of the
        /// thrown exception.
        /// </summary>
        internal string     ixdatastreamMethodException;

        /// <summary>
        /// Returns a blank instance. read fills a given object in place, so it needs an instance to
        /// exist first.
        /// </summary>
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckinNotes();
        }

        /// <summary>
        /// Every slot of the new array starts null. A negative size throws OverflowException.
        /// </summary>
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckinNotes[size];
        }

        /// <summary>
        /// Field order here must match write exactly, because the stream carries values by position
        /// only. For example, reading objId before ci would shift every later value.
        /// </summary>
        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a                        = (IxDataStreamMethodIXServicePortIFCheckinNotes)obj;
                a.ci                     = (ClientInfo)strm.readObject();
                a.objId                  = strm.readString();
                a.notes                  = (Note[])strm.readArrayObject();
                a.noteZ                  = (NoteZ)strm.readObject();
                a.unlockZ                = (LockZ)strm.readObject();
                a.ixdatastreamMethodReturn    = strm.readArrayInt();
                a.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (IxDataStreamMethodIXServicePortIFCheckinNotes)obj;
                strm.writeObject(a.ci);
                strm.writeString(a.objId);
                strm.writeArrayObject(a.notes);
                strm.writeObject(a.noteZ);
                strm.writeObject(a.unlockZ);
                strm.writeArrayInt(a.ixdatastreamMethodReturn);
                strm.writeString(a.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }

        /// <summary>
        /// On success only the result field changes; on failure only the exception field changes.
        /// Whichever one was not set keeps its earlier value.
        /// </summary>
        public override void execute(Object targetInterface)
        {
            try
            {
                // The cast sits inside the try, so a target of the wrong type is reported as
                // InvalidCastException text instead of escaping execute.
                var xIntf = (IXServicePortIF)targetInterface;
                    ixdatastreamMethodReturn = xIntf.checkinNotes(
                        ci,
                        objId,
                        notes,
                        noteZ,
                        unlockZ);
            }
            catch (Exception e)
            {
                // ToString gives the exception type, message and stack trace. The failure is
                // stored as text rather than rethrown.
                ixdatastreamMethodException = e.ToString();
            }
            finally 
            {
                // Runs on both success and failure, so after execute only the outcome fields still
                // hold references.
                ci = null;
                objId = null;
                notes = null;
                noteZ = null;
                unlockZ = null;
            }
        }

    }

}

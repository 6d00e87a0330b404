/*
 * Carries one IXServicePortIF.checkoutReminders call. read and write move the client info, the
 * reminder id array, the lock setting, the Reminder array result and the exception text in one
 * shared order. execute calls the target with these three arguments and records the result or the
 * exception text. Afterwards it clears the client info and lock setting.
 */
using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>
    /// Serializer class for method IXServicePortIF::checkoutReminders.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFCheckoutReminders : IxDataStream.Method
    {
        internal ClientInfo ci;
        /// <summary>
        /// Integer ids of the reminders to fetch. They are read and written with the int array
        /// methods, not the object array methods.
        /// </summary>
        internal int[]      reminderIds;
        internal LockZ      lockZ;
        /// <summary>
        /// Reminders returned by the call. The field is not reset when the call throws.
        /// </summary>
        internal Reminder[] ixdatastreamMethodReturn;
        internal string     ixdatastreamMethodException;

        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutReminders();
        }

        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckoutReminders[size];
        }

        /// <summary>
        /// The read order is the wire layout and has to stay in step with write.
        /// </summary>
        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a                        = (IxDataStreamMethodIXServicePortIFCheckoutReminders)obj;
                a.ci                     = (ClientInfo)strm.readObject();
                // Read as an int array, so it must match the writeArrayInt in write.
                a.reminderIds            = strm.readArrayInt();
                a.lockZ                  = (LockZ)strm.readObject();
                a.ixdatastreamMethodReturn    = (Reminder[])strm.readArrayObject();
                a.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (IxDataStreamMethodIXServicePortIFCheckoutReminders)obj;
                strm.writeObject(a.ci);
                strm.writeArrayInt(a.reminderIds);
                strm.writeObject(a.lockZ);
                strm.writeArrayObject(a.ixdatastreamMethodReturn);
                strm.writeString(a.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }

        /// <summary>
        /// The cast and the call share one try, so any failure is captured as text.
        /// </summary>
        public override void execute(Object targetInterface)
        {
            try
            {
                var xIntf = (IXServicePortIF)targetInterface;
                    ixdatastreamMethodReturn = xIntf.checkoutReminders(
                        ci,
                        reminderIds,
                        lockZ);
            }
            catch (Exception e)
            {
                // ToString gives the exception type, message and stack trace.
                ixdatastreamMethodException = e.ToString();
            }
            finally 
            {
                // Clears ci and lockZ. reminderIds is not touched here and still holds its array
                // after execute.
                ci = null;
                lockZ = null;
            }
        }

    }

}

/*
 * Carries one IXServicePortIF.deleteEventBusListener call, which returns nothing. read and write
 * move the client info, a long listener id and the exception text, with no result field. execute
 * calls the target. It stores exception text only on failure, then releases the client info.
 */
using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>
    /// Serializer class for method IXServicePortIF::deleteEventBusListener.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFDeleteEventBusListener : IxDataStream.Method
    {
        internal ClientInfo ci;
        /// <summary>
        /// Written and read as a long, so it takes the stream's long encoding rather than an int.
        /// </summary>
        internal long       lsnId;
        /// <summary>
        /// The only outcome field, because the call has no return value. It stays as it was when
        /// the call succeeds.
        /// </summary>
        internal string     ixdatastreamMethodException;

        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFDeleteEventBusListener();
        }

        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFDeleteEventBusListener[size];
        }

        /// <summary>
        /// The layout is client info, listener id, then exception text, and it must match write.
        /// </summary>
        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a                        = (IxDataStreamMethodIXServicePortIFDeleteEventBusListener)obj;
                a.ci                     = (ClientInfo)strm.readObject();
                a.lsnId                  = strm.readLong();
                a.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (IxDataStreamMethodIXServicePortIFDeleteEventBusListener)obj;
                strm.writeObject(a.ci);
                strm.writeLong  (a.lsnId);
                strm.writeString(a.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }

        /// <summary>
        /// Success leaves no trace in the object; only a failure changes a field.
        /// </summary>
        public override void execute(Object targetInterface)
        {
            try
            {
                var xIntf = (IXServicePortIF)targetInterface;
                    xIntf.deleteEventBusListener(
                        ci,
                        lsnId);
            }
            catch (Exception e)
            {
                // Stores the exception type, message and stack trace as one string.
                ixdatastreamMethodException = e.ToString();
            }
            finally 
            {
                // Only ci is a reference argument; lsnId is a value type and keeps its number.
                ci = null;
            }
        }

    }

}

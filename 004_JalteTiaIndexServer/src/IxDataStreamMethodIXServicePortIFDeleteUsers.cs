/*
 * Wraps one deleteUsers call on IXServicePortIF for an IxDataStream. write puts the client info,
 * user ids, unlock object and exception text on the stream, read takes them back in that order,
 * and execute invokes the call on the given target.
 */
using System;

namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFDeleteUsers : IxDataStream.Method
    {
        internal ClientInfo ci = null;
        internal string[] ids = null;
        internal LockZ unlockZ = null;
        internal string ixdatastreamMethodException = null;

        public override System.Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFDeleteUsers();
        }
        public override System.Object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFDeleteUsers[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteUsers v = (IxDataStreamMethodIXServicePortIFDeleteUsers)obj;
            v.ci = (ClientInfo)strm.readObject();
            v.ids = strm.readArrayString();
            v.unlockZ = (LockZ)strm.readObject();
            v.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteUsers v = (IxDataStreamMethodIXServicePortIFDeleteUsers)obj;
            strm.writeObject(v.ci);
            strm.writeArrayString(v.ids);
            strm.writeObject(v.unlockZ);
            strm.writeString(v.ixdatastreamMethodException);
        }
        public override System.String getInterfaceName()
        {
            return "IXServicePortIF";
        }
        /// <summary>
        /// A target that is not an IXServicePortIF fails the cast inside the try, so it ends up in
        /// the exception text like any failure of deleteUsers. The finally then sets the three
        /// inputs to null, so a write after execute sends null in their places.
        /// </summary>
        public override void execute(System.Object targetInterface)
        {
            try
            {
                IXServicePortIF v = (IXServicePortIF)targetInterface;
                v.deleteUsers(ci, ids, unlockZ);
            }
            catch (System.Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                ci = null;
                ids = null;
                unlockZ = null;
            }
        }
    }
}

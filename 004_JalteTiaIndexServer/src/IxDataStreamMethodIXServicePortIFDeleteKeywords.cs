/*
 * Carries one deleteKeywords call on IXServicePortIF across an IxDataStream. read and write move
 * the client info, keyword ids, unlock object and an exception text in one fixed order, and
 * execute runs the call on a target object. A failed cast or a failed call is kept as text in the
 * exception field rather than thrown, and the inputs are cleared afterwards.
 */
using System;

namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFDeleteKeywords : IxDataStream.Method
    {
        internal ClientInfo ci = null;
        internal string[] kwids = null;
        internal LockZ unlockZ = null;
        /// <summary>
        /// Holds the ToString text of whatever execute caught; it stays null unless the stream or a
        /// failed call sets it.
        /// </summary>
        internal string ixdatastreamMethodException = null;

        public override System.Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFDeleteKeywords();
        }
        public override System.Object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFDeleteKeywords[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            // Fields are read in the same order write emits them, so reordering either side alone
            // shifts every later value.
            IxDataStreamMethodIXServicePortIFDeleteKeywords v = (IxDataStreamMethodIXServicePortIFDeleteKeywords)obj;
            v.ci = (ClientInfo)strm.readObject();
            v.kwids = strm.readArrayString();
            v.unlockZ = (LockZ)strm.readObject();
            v.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteKeywords v = (IxDataStreamMethodIXServicePortIFDeleteKeywords)obj;
            strm.writeObject(v.ci);
            strm.writeArrayString(v.kwids);
            strm.writeObject(v.unlockZ);
            strm.writeString(v.ixdatastreamMethodException);
        }
        public override System.String getInterfaceName()
        {
            return "IXServicePortIF";
        }
        public override void execute(System.Object targetInterface)
        {
            try
            {
                IXServicePortIF v = (IXServicePortIF)targetInterface;
                v.deleteKeywords(ci, kwids, unlockZ);
            }
            catch (System.Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                ci = null;
                kwids = null;
                unlockZ = null;
            }
        }
    }
}

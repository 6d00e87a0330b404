/*
 * Carries one adminMode call on IXServicePortIF. The client info, an integer mode, the integer
 * result and the exception text travel through IxDataStream in one fixed order, and execute runs
 * the call against a target and records its outcome.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFAdminMode : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal int mode;
        /// <summary>
        /// Set only when adminMode returns normally; if the call throws, it keeps its earlier
        /// value, 0 for a new object, and the exception text is filled instead.
        /// </summary>
        internal int ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFAdminMode();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFAdminMode[size];
        }
        /// <summary>
        /// Read order must mirror write exactly: ci, mode, result, exception text.
        /// </summary>
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFAdminMode tmp = (IxDataStreamMethodIXServicePortIFAdminMode)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            tmp.mode = strm.readInt();
            tmp.ixdatastreamMethodReturn = strm.readInt();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFAdminMode tmp = (IxDataStreamMethodIXServicePortIFAdminMode)obj;
            strm.writeObject(tmp.ci);
            strm.writeInt(tmp.mode);
            strm.writeInt(tmp.ixdatastreamMethodReturn);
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
                ixdatastreamMethodReturn = tmpInterface.adminMode(ci, mode);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // Only ci is cleared; mode and the return value are ints, so they stay as they
                // were.
                ci = null;
            }
        }
    }
}

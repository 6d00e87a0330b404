/*
 * Carries one processTrees call on IXServicePortIF. Client info, a NavigationInfo, a ProcessInfo
 * and the JobState result are streamed in a fixed order with the exception text. execute performs
 * the call on the target and stores either the JobState or the text of whatever exception was
 * thrown. It then clears the three arguments.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFProcessTrees : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal NavigationInfo navigationInfo;
        internal ProcessInfo procInfo;
        /// <summary>
        /// Stays at its previous value, null for a new object, when processTrees throws; in that
        /// case only the exception text describes the outcome.
        /// </summary>
        internal JobState ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFProcessTrees();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFProcessTrees[size];
        }
        /// <summary>
        /// The order ci, navigationInfo, procInfo, result, exception must stay identical to write.
        /// </summary>
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFProcessTrees tmp = (IxDataStreamMethodIXServicePortIFProcessTrees)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            tmp.navigationInfo = (NavigationInfo)strm.readObject();
            tmp.procInfo = (ProcessInfo)strm.readObject();
            tmp.ixdatastreamMethodReturn = (JobState)strm.readObject();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFProcessTrees tmp = (IxDataStreamMethodIXServicePortIFProcessTrees)obj;
            strm.writeObject(tmp.ci);
            strm.writeObject(tmp.navigationInfo);
            strm.writeObject(tmp.procInfo);
            strm.writeObject(tmp.ixdatastreamMethodReturn);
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
                // Catching System.Exception means no failure of processTrees leaves execute; the
                // exception field is the only sign of one.
                ixdatastreamMethodReturn = tmpInterface.processTrees(ci, navigationInfo, procInfo);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                ci = null;
                navigationInfo = null;
                procInfo = null;
            }
        }
    }
}

/*
 * Carries one checkinWorkflowTemplate call on IXServicePortIF. The client info, a WFDiagram, a
 * WFDiagramZ and a LockZ are written and read in a fixed order together with the int[] result and
 * the exception text. execute casts the target and makes the call. In every case it then clears
 * the four argument references.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal WFDiagram wf;
        internal WFDiagramZ wfZ;
        internal LockZ unlockZ;
        /// <summary>
        /// Stays null when the call throws, unless a value was read into it earlier; it is carried
        /// with readArrayInt and writeArrayInt at the same position in both directions.
        /// </summary>
        internal int[] ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate tmp = (IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            tmp.wf = (WFDiagram)strm.readObject();
            tmp.wfZ = (WFDiagramZ)strm.readObject();
            tmp.unlockZ = (LockZ)strm.readObject();
            tmp.ixdatastreamMethodReturn = strm.readArrayInt();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate tmp = (IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate)obj;
            strm.writeObject(tmp.ci);
            strm.writeObject(tmp.wf);
            strm.writeObject(tmp.wfZ);
            strm.writeObject(tmp.unlockZ);
            strm.writeArrayInt(tmp.ixdatastreamMethodReturn);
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
                // If checkinWorkflowTemplate throws, this assignment never happens and the catch
                // records the text instead.
                ixdatastreamMethodReturn = tmpInterface.checkinWorkflowTemplate(ci, wf, wfZ, unlockZ);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // Arguments are released even when the call fails, so once execute returns only
                // the result and the exception text remain set.
                ci = null;
                wf = null;
                wfZ = null;
                unlockZ = null;
            }
        }
    }
}

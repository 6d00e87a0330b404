/*
 * Wraps terminateWorkFlow on IXServicePortIF: client info, a flow id and an unlock object go in,
 * and an Int32 result and an exception text come back. read and write keep the five fields in one
 * order, and execute runs the call against a target, catching every exception into text.
 */
using System;

namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFTerminateWorkFlow : IxDataStream.Method
    {
        internal ClientInfo ci = null;
        internal string flowId = null;
        internal LockZ unlockZ = null;
        /// <summary>
        /// When terminateWorkFlow throws, this keeps its previous value, which is 0 for a fresh
        /// object, so a 0 alone does not tell success from failure; the exception text does.
        /// </summary>
        internal Int32 ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException = null;

        public override System.Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFTerminateWorkFlow();
        }
        public override System.Object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFTerminateWorkFlow[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFTerminateWorkFlow v = (IxDataStreamMethodIXServicePortIFTerminateWorkFlow)obj;
            v.ci = (ClientInfo)strm.readObject();
            v.flowId = strm.readString();
            v.unlockZ = (LockZ)strm.readObject();
            v.ixdatastreamMethodReturn = strm.readInt();
            v.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFTerminateWorkFlow v = (IxDataStreamMethodIXServicePortIFTerminateWorkFlow)obj;
            strm.writeObject(v.ci);
            strm.writeString(v.flowId);
            strm.writeObject(v.unlockZ);
            // The result is written between the unlock object and the exception text, and read
            // takes it from the same place, so moving it on one side only misreads the string
            // after it.
            strm.writeInt(v.ixdatastreamMethodReturn);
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
                ixdatastreamMethodReturn = v.terminateWorkFlow(ci, flowId, unlockZ);
            }
            catch (System.Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                ci = null;
                flowId = null;
                unlockZ = null;
            }
        }
    }
}

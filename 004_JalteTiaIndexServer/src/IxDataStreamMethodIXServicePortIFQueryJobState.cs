/*
 * Wraps queryJobState on IXServicePortIF: a job id string and three flags go in with the client
 * info, a JobState comes back, and any failure is stored as exception text. read and write carry
 * the seven fields in one fixed order, with the three flags between the job id and the result.
 */
using System;

namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFQueryJobState : IxDataStream.Method
    {
        internal ClientInfo ci = null;
        internal string jobGuid = null;
        /// <summary>
        /// The three flags are value types, so the finally in execute leaves them as they were;
        /// they stay false until read or set.
        /// </summary>
        internal Boolean activeJobs;
        internal Boolean finishedJobs;
        internal Boolean fullInfo;
        internal JobState ixdatastreamMethodReturn = null;
        internal string ixdatastreamMethodException = null;

        public override System.Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFQueryJobState();
        }
        public override System.Object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFQueryJobState[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFQueryJobState v = (IxDataStreamMethodIXServicePortIFQueryJobState)obj;
            v.ci = (ClientInfo)strm.readObject();
            v.jobGuid = strm.readString();
            v.activeJobs = strm.readBoolean();
            v.finishedJobs = strm.readBoolean();
            v.fullInfo = strm.readBoolean();
            // The result is in the stream on every read and write, whether or not execute has run,
            // so the exception string after it stays at a fixed position.
            v.ixdatastreamMethodReturn = (JobState)strm.readObject();
            v.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFQueryJobState v = (IxDataStreamMethodIXServicePortIFQueryJobState)obj;
            strm.writeObject(v.ci);
            strm.writeString(v.jobGuid);
            strm.writeBoolean(v.activeJobs);
            strm.writeBoolean(v.finishedJobs);
            strm.writeBoolean(v.fullInfo);
            strm.writeObject(v.ixdatastreamMethodReturn);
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
                ixdatastreamMethodReturn = v.queryJobState(ci, jobGuid, activeJobs, finishedJobs, fullInfo);
            }
            catch (System.Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                // Clearing ci and jobGuid leaves the JobState result and any exception text in
                // place for a following write.
                ci = null;
                jobGuid = null;
            }
        }
    }
}

/*
 * Carries one findFirstTasks call on IXServicePortIF. Client info, a FindTasksInfo query, an int
 * max and the FindResult travel through IxDataStream in a fixed order with the exception text.
 * execute runs the search on the target and keeps the FindResult, catching any failure as text.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFFindFirstTasks : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal FindTasksInfo findInfo;
        /// <summary>
        /// Passed unchanged to findFirstTasks; this class applies no range check, so 0 or negative
        /// values reach the target as they are.
        /// </summary>
        internal int max;
        internal FindResult ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFFindFirstTasks();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFFindFirstTasks[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFFindFirstTasks tmp = (IxDataStreamMethodIXServicePortIFFindFirstTasks)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            tmp.findInfo = (FindTasksInfo)strm.readObject();
            tmp.max = strm.readInt();
            tmp.ixdatastreamMethodReturn = (FindResult)strm.readObject();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFFindFirstTasks tmp = (IxDataStreamMethodIXServicePortIFFindFirstTasks)obj;
            strm.writeObject(tmp.ci);
            strm.writeObject(tmp.findInfo);
            strm.writeInt(tmp.max);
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
                // If findFirstTasks throws, this assignment is skipped and the result keeps its
                // earlier value, null for a new object.
                ixdatastreamMethodReturn = tmpInterface.findFirstTasks(ci, findInfo, max);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // max is an int and is left as it was; only the two references are cleared.
                ci = null;
                findInfo = null;
            }
        }
    }
}

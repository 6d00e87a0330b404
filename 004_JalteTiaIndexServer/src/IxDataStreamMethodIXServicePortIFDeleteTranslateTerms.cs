/*
 * Carries one deleteTranslateTerms call on IXServicePortIF. Client info, an array of term ids and
 * a LockZ are read and written in a fixed order, followed by the exception text. With no return
 * value, execute reports a failure only by storing exc.ToString(), and it clears the three
 * argument fields in finally.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFDeleteTranslateTerms : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal string[] termIds;
        internal LockZ unlockZ;
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFDeleteTranslateTerms();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFDeleteTranslateTerms[size];
        }
        /// <summary>
        /// The exception string is the last field, so if this object is written after execute, the
        /// reader gets whether the call failed as its final value.
        /// </summary>
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteTranslateTerms tmp = (IxDataStreamMethodIXServicePortIFDeleteTranslateTerms)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            tmp.termIds = strm.readArrayString();
            tmp.unlockZ = (LockZ)strm.readObject();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteTranslateTerms tmp = (IxDataStreamMethodIXServicePortIFDeleteTranslateTerms)obj;
            strm.writeObject(tmp.ci);
            strm.writeArrayString(tmp.termIds);
            strm.writeObject(tmp.unlockZ);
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
                // Any exception, including one from a null or wrong-typed target, is caught below
                // and not rethrown.
                IXServicePortIF tmpInterface = (IXServicePortIF)targetInterface;
                tmpInterface.deleteTranslateTerms(ci, termIds, unlockZ);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                ci = null;
                termIds = null;
                unlockZ = null;
            }
        }
    }
}

/*
 * Carries one loginAdmin call on IXServicePortIF. The message holds client info, four strings
 * (userName, userPwd, clientComputer and reportAsUser), the LoginResult and the exception text.
 * read and write handle these in the same order. execute performs the login on the target, stores
 * the LoginResult or the exception text, and afterward clears all five argument fields.
 */
namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFLoginAdmin : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal string userName;
        internal string userPwd;
        internal string clientComputer;
        internal string reportAsUser;
        /// <summary>
        /// Set only when loginAdmin returns normally; on failure it stays at its prior value, null
        /// for a new object, and the exception text is set instead.
        /// </summary>
        internal LoginResult ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFLoginAdmin();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFLoginAdmin[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFLoginAdmin tmp = (IxDataStreamMethodIXServicePortIFLoginAdmin)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            tmp.userName = strm.readString();
            tmp.userPwd = strm.readString();
            tmp.clientComputer = strm.readString();
            tmp.reportAsUser = strm.readString();
            tmp.ixdatastreamMethodReturn = (LoginResult)strm.readObject();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFLoginAdmin tmp = (IxDataStreamMethodIXServicePortIFLoginAdmin)obj;
            strm.writeObject(tmp.ci);
            strm.writeString(tmp.userName);
            strm.writeString(tmp.userPwd);
            strm.writeString(tmp.clientComputer);
            strm.writeString(tmp.reportAsUser);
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
                // A null or wrong-typed target throws before loginAdmin runs, and that too is
                // caught and stored as text.
                ixdatastreamMethodReturn = tmpInterface.loginAdmin(ci, userName, userPwd, clientComputer, reportAsUser);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // Clearing happens in finally, so the password string is dropped from this object
                // whether the login succeeded or threw; only the result and the exception text
                // survive execute.
                ci = null;
                userName = null;
                userPwd = null;
                clientComputer = null;
                reportAsUser = null;
            }
        }
    }
}

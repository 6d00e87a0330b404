/*
 * Wraps a loginObsalinProf call on IXServicePortIF so it can be sent through IxDataStream and
 * replayed. read and write process the fields in declaration order. execute casts the target,
 * performs the call and keeps the LoginResult, turning any exception into text. Afterward it
 * releases the string and object arguments.
 */
namespace JalteTia.IndexServer
{
    /// <summary>
    /// Call message for loginObsalinProf. It holds the user id, certificate, client computer, the
    /// LoginResult and the exception text.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFLoginObsalinProf : IxDataStream.Method
    {
        internal ClientInfo ci;
        /// <summary>
        /// An int, unlike the string userName used by loginAdmin; it is carried with readInt and
        /// writeInt and is not cleared after execute.
        /// </summary>
        internal int userId;
        internal string certificate;
        internal string clientComputer;
        internal LoginResult ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFLoginObsalinProf();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFLoginObsalinProf[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFLoginObsalinProf tmp = (IxDataStreamMethodIXServicePortIFLoginObsalinProf)obj;
            tmp.ci = (ClientInfo)strm.readObject();
            tmp.userId = strm.readInt();
            // certificate is read right after userId and before clientComputer, matching write; a
            // change to one method's order must be made in the other too.
            tmp.certificate = strm.readString();
            tmp.clientComputer = strm.readString();
            tmp.ixdatastreamMethodReturn = (LoginResult)strm.readObject();
            tmp.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFLoginObsalinProf tmp = (IxDataStreamMethodIXServicePortIFLoginObsalinProf)obj;
            strm.writeObject(tmp.ci);
            strm.writeInt(tmp.userId);
            strm.writeString(tmp.certificate);
            strm.writeString(tmp.clientComputer);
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
                // If this call throws, the result keeps its earlier value, null for a new object,
                // and only the exception text reports the failure.
                ixdatastreamMethodReturn = tmpInterface.loginObsalinProf(ci, userId, certificate, clientComputer);
            }
            catch (System.Exception exc)
            {
                ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // userId is not reset here because it is a value type; ci, certificate and
                // clientComputer are released even if the call threw.
                ci = null;
                certificate = null;
                clientComputer = null;
            }
        }
    }
}

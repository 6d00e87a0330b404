/*
 * Wraps the getServerInfo call on IXServicePortIF: the client info goes in, and a ServerInfo
 * result and an exception text come back. read and write keep all three in one order on the
 * stream.
 */
using System;

namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFGetServerInfo : IxDataStream.Method
    {
        internal ClientInfo ci = null;
        /// <summary>
        /// Set by execute from getServerInfo; if the call throws, it keeps whatever value it had
        /// before, such as one read from the stream.
        /// </summary>
        internal ServerInfo ixdatastreamMethodReturn = null;
        internal string ixdatastreamMethodException = null;

        public override System.Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFGetServerInfo();
        }
        public override System.Object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFGetServerInfo[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFGetServerInfo v = (IxDataStreamMethodIXServicePortIFGetServerInfo)obj;
            v.ci = (ClientInfo)strm.readObject();
            v.ixdatastreamMethodReturn = (ServerInfo)strm.readObject();
            v.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFGetServerInfo v = (IxDataStreamMethodIXServicePortIFGetServerInfo)obj;
            strm.writeObject(v.ci);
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
                ixdatastreamMethodReturn = v.getServerInfo(ci);
            }
            catch (System.Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                // Only the input is cleared here; the result and exception fields stay set, and
                // write emits them.
                ci = null;
            }
        }
    }
}

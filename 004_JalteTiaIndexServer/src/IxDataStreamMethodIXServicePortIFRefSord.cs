/*
 * Wraps the refSord call on IXServicePortIF, which takes client info, an old and a new parent id,
 * an object id and a manual sort index, and returns nothing. read and write move those five inputs
 * and an exception text in a fixed order, and execute turns any thrown exception into that text
 * instead of letting it escape.
 */
using System;

namespace JalteTia.IndexServer
{
    internal class IxDataStreamMethodIXServicePortIFRefSord : IxDataStream.Method
    {
        internal ClientInfo ci = null;
        internal string oldParentId = null;
        internal string newParentId = null;
        internal string objId = null;
        /// <summary>
        /// A plain Int32 that starts at 0 and is sent with writeInt; unlike the string inputs,
        /// execute does not reset it.
        /// </summary>
        internal Int32 manSortIdx;
        internal string ixdatastreamMethodException = null;

        public override System.Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFRefSord();
        }
        public override System.Object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFRefSord[size];
        }
        public override void read(IxDataStream.Input strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFRefSord v = (IxDataStreamMethodIXServicePortIFRefSord)obj;
            v.ci = (ClientInfo)strm.readObject();
            v.oldParentId = strm.readString();
            v.newParentId = strm.readString();
            v.objId = strm.readString();
            v.manSortIdx = strm.readInt();
            v.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, System.Object obj)
        {
            IxDataStreamMethodIXServicePortIFRefSord v = (IxDataStreamMethodIXServicePortIFRefSord)obj;
            strm.writeObject(v.ci);
            strm.writeString(v.oldParentId);
            strm.writeString(v.newParentId);
            strm.writeString(v.objId);
            strm.writeInt(v.manSortIdx);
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
                v.refSord(ci, oldParentId, newParentId, objId, manSortIdx);
            }
            catch (System.Exception e)
            {
                ixdatastreamMethodException = e.ToString();
            }
            finally
            {
                // All four reference inputs are set to null whether or not refSord succeeded; a
                // later write then carries nulls for them but keeps manSortIdx and the exception
                // text.
                ci = null;
                oldParentId = null;
                newParentId = null;
                objId = null;
            }
        }
    }
}

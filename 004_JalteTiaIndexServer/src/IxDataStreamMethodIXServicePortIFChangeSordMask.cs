/*
 * Carries one changeSordMask call for an IXServicePortIF target through an IxDataStream. The same
 * object holds the arguments, the EditInfo result and any exception text, so one read/write pair
 * serves both request and reply. execute makes the call on the target it is given and records
 * either the result or the exception text. It then clears the arguments, which leaves only the
 * outcome fields set.
 */
using System;

namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFChangeSordMask
        : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal Sord sord;
        internal string maskId;
        internal EditInfoZ editInfoZ;
        /// <summary>
        /// Set only when changeSordMask returns. If the call throws, this keeps whatever value it
        /// held before execute.
        /// </summary>
        internal EditInfo ixdatastreamMethodReturn;
        internal string ixdatastreamMethodException;

        public override Object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFChangeSordMask();
        }

        public override Object createArray(Int32 size)
        {
            return new IxDataStreamMethodIXServicePortIFChangeSordMask[size];
        }

        public override void read(IxDataStream.Input strm, Object obj)
        {
            // Order is ci, sord, maskId, editInfoZ, result, exception text. write uses the same
            // order, and the two must change together or every later field will be read as the
            // wrong type.
            IxDataStreamMethodIXServicePortIFChangeSordMask omth = (IxDataStreamMethodIXServicePortIFChangeSordMask)obj;
            omth.ci = (ClientInfo)strm.readObject();
            omth.sord = (Sord)strm.readObject();
            omth.maskId = strm.readString();
            omth.editInfoZ = (EditInfoZ)strm.readObject();
            omth.ixdatastreamMethodReturn = (EditInfo)strm.readObject();
            omth.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            IxDataStreamMethodIXServicePortIFChangeSordMask omth = (IxDataStreamMethodIXServicePortIFChangeSordMask)obj;
            strm.writeObject(omth.ci);
            strm.writeObject(omth.sord);
            strm.writeString(omth.maskId);
            strm.writeObject(omth.editInfoZ);
            strm.writeObject(omth.ixdatastreamMethodReturn);
            strm.writeString(omth.ixdatastreamMethodException);
        }

        public override String getInterfaceName()
        {
            return "IXServicePortIF";
        }

        public override void execute(Object targetInterface)
        {
            try
            {
                IXServicePortIF ifc = (IXServicePortIF)targetInterface;
                // A cast failure, such as a target that is not an IXServicePortIF, lands in the
                // same catch as a failure inside changeSordMask.
                this.ixdatastreamMethodReturn = ifc.changeSordMask(this.ci, this.sord, this.maskId, this.editInfoZ);
            }
            catch (System.Exception exc)
            {
                this.ixdatastreamMethodException = exc.ToString();
            }
            finally
            {
                // Runs after success or failure, dropping the four argument references once the
                // call is done.
                this.ci = null;
                this.sord = null;
                this.maskId = null;
                this.editInfoZ = null;
            }
        }
    }
}

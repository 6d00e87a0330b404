/*
 * Carries one IXServicePortIF.checkinTranslateTerms call. read and write move the client info, the
 * term array, the unlock setting, the string array result and the exception text in one shared
 * order. execute calls the target with the three arguments and stores the returned strings or the
 * exception text. It then nulls the arguments.
 */
using System;
using System.Resources;

using IxDataStream=JalteTia.IndexServer.IxDataStream;

namespace JalteTia.IndexServer
{
    /// <summary>
    /// Serializer class for method IXServicePortIF::checkinTranslateTerms.
    /// </summary>
    internal class IxDataStreamMethodIXServicePortIFCheckinTranslateTerms : IxDataStream.Method
    {
        internal ClientInfo     ci;
        internal TranslateTerm[] tterms;
        internal LockZ          unlockZ;
        /// <summary>
        /// Holds the string array returned by the call. It keeps its previous value if the call
        /// throws.
        /// </summary>
        internal string[]       ixdatastreamMethodReturn;
        internal string         ixdatastreamMethodException;

        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFCheckinTranslateTerms();
        }

        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFCheckinTranslateTerms[size];
        }

        /// <summary>
        /// The order of reads fixes the wire layout and must stay identical to write.
        /// </summary>
        public override void read(IxDataStream.Input strm, Object obj)
        {
            var a                        = (IxDataStreamMethodIXServicePortIFCheckinTranslateTerms)obj;
                a.ci                     = (ClientInfo)strm.readObject();
                // The stream must yield an actual TranslateTerm[] or null. A plain object[] would
                // fail this cast with InvalidCastException.
                a.tterms                  = (TranslateTerm[])strm.readArrayObject();
                a.unlockZ                = (LockZ)strm.readObject();
                a.ixdatastreamMethodReturn    = strm.readArrayString();
                a.ixdatastreamMethodException = strm.readString();
        }

        public override void write(IxDataStream.Output strm, Object obj)
        {
            var a = (IxDataStreamMethodIXServicePortIFCheckinTranslateTerms)obj;
                strm.writeObject(a.ci);
                strm.writeArrayObject(a.tterms);
                strm.writeObject(a.unlockZ);
                strm.writeArrayString(a.ixdatastreamMethodReturn);
                strm.writeString(a.ixdatastreamMethodException);
        }

        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }

        /// <summary>
        /// Both the cast and the call are inside the try, so every failure ends up in the exception
        /// field.
        /// </summary>
        public override void execute(Object targetInterface)
        {
            try
            {
                var xIntf = (IXServicePortIF)targetInterface;
                    ixdatastreamMethodReturn = xIntf.checkinTranslateTerms(
                        ci,
                        tterms,
                        unlockZ);
            }
            catch (Exception e)
            {
                // Keeps the whole exception text, including the stack trace, instead of
                // propagating it.
                ixdatastreamMethodException = e.ToString();
            }
            finally 
            {
                // Runs whether or not the call threw, dropping the input references once they have
                // been used.
                ci = null;
                tterms = null;
                unlockZ = null;
            }
        }

    }

}

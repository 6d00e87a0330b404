/*
 * Wraps a checkoutKeywordList call on IXServicePortIF for the data stream. The arguments are
 * client info, a keyword id, a KeywordZ, a max count and a LockZ, and the outcome is a KeywordList
 * or exception text. read and write walk the same seven fields in the same order; swapping any
 * pair would misalign every later field. execute runs the call, records a thrown exception as
 * text, and clears the reference arguments afterwards.
 */
using System;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFCheckoutKeywordList : IxDataStream.Method {

		internal ClientInfo ci;
		internal string kwid;
		internal KeywordZ keywordZ;
		internal int max;
		internal LockZ lockZ;
		internal KeywordList ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;



		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutKeywordList();
		}

		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutKeywordList[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckoutKeywordList m = (IxDataStreamMethodIXServicePortIFCheckoutKeywordList) obj;
			m.ci = (ClientInfo) strm.readObject();
			m.kwid = strm.readString();
			m.keywordZ = (KeywordZ) strm.readObject();
			m.max = strm.readInt();
			m.lockZ = (LockZ) strm.readObject();
			m.ixdatastreamMethodReturn = (KeywordList) strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckoutKeywordList m = (IxDataStreamMethodIXServicePortIFCheckoutKeywordList) obj;
			strm.writeObject(m.ci);
			strm.writeString(m.kwid);
			strm.writeObject(m.keywordZ);
			strm.writeInt(m.max);
			strm.writeObject(m.lockZ);
			strm.writeObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		public override string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		public override void execute(Object targetInterface)
		{
			try {
				IXServicePortIF a = (IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn = a.checkoutKeywordList(ci, kwid, keywordZ, max, lockZ);
			} catch (System.Exception e) {
				ixdatastreamMethodException = e.ToString();
			} finally {
			// max is an int and is not cleared, so its value is still present when the object is
			// written back.
			ci = null;
			kwid = null;
			keywordZ = null;
			lockZ = null;
			}
		}
	}
}

/*
 * Carries one checkinDocMask call across an IxDataStream. Client info, mask, DocMaskZ and LockZ go
 * in, an int comes back, and failures travel as text. read and write use one shared field order,
 * and execute stores the call's outcome in the return or exception field.
 */
using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer {
internal class IxDataStreamMethodIXServicePortIFCheckinDocMask : IxDataStream.Method {
	internal ClientInfo ci;
	internal DocMask docMask;
	internal DocMaskZ docMaskZ;
	internal LockZ unlockZ;
	internal int ixdatastreamMethodReturn;
	internal string ixdatastreamMethodException;
	public override object createObject() {
		return new IxDataStreamMethodIXServicePortIFCheckinDocMask();
	}
	public override object createArray(int size) {
		return new IxDataStreamMethodIXServicePortIFCheckinDocMask[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		IxDataStreamMethodIXServicePortIFCheckinDocMask v = (IxDataStreamMethodIXServicePortIFCheckinDocMask)obj;
		v.ci = (ClientInfo)strm.readObject();
		v.docMask = (DocMask)strm.readObject();
		v.docMaskZ = (DocMaskZ)strm.readObject();
		v.unlockZ = (LockZ)strm.readObject();
		// The int result uses readInt, not readObject, so it is never null; if the call throws it
		// is not assigned and keeps its prior value, 0 on a new instance.
		v.ixdatastreamMethodReturn = strm.readInt();
		v.ixdatastreamMethodException = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		IxDataStreamMethodIXServicePortIFCheckinDocMask v = (IxDataStreamMethodIXServicePortIFCheckinDocMask)obj;
		strm.writeObject(v.ci);
		strm.writeObject(v.docMask);
		strm.writeObject(v.docMaskZ);
		strm.writeObject(v.unlockZ);
		strm.writeInt(v.ixdatastreamMethodReturn);
		strm.writeString(v.ixdatastreamMethodException);
	}
	public override string getInterfaceName() {
		return "IXServicePortIF";
	}
	public override void execute(object targetInterface) {
		try {
			IXServicePortIF v = (IXServicePortIF)targetInterface;
			ixdatastreamMethodReturn = v.checkinDocMask(ci, docMask, docMaskZ, unlockZ);
		} catch (Exception e) {
			ixdatastreamMethodException = e.ToString();
		} finally {
			// The four arguments are nulled even when the call threw.
			ci = null;
			docMask = null;
			docMaskZ = null;
			unlockZ = null;
		}
	}
}
}

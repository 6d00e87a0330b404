/*
 * Carries one checkoutConfigFiles call over the data stream. write and read move ci, names,
 * configFileZ and lockZ, then the returned ConfigFile array and the exception text, in one fixed
 * order; if the two fall out of step, every later field is misread. execute casts the target to
 * IXServicePortIF, stores the returned array or, on failure, the exception's ToString text, and in
 * finally clears the four arguments so only the outcome remains.
 */
using System;

namespace JalteTia.IndexServer {
	internal class IxDataStreamMethodIXServicePortIFCheckoutConfigFiles : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal String[] names;
		internal ConfigFileZ configFileZ;
		internal LockZ lockZ;
		/// <summary>
		/// Stays null when the call throws; the exception text is set instead.
		/// </summary>
		internal ConfigFile[] ixdatastreamMethodReturn = null;
		internal String ixdatastreamMethodException = null;


		public override Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckoutConfigFiles();
		}

		public override Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckoutConfigFiles[size];
		}

		public override void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutConfigFiles tobj = (IxDataStreamMethodIXServicePortIFCheckoutConfigFiles)obj;
			tobj.ci = (ClientInfo)strm.readObject();
			tobj.names = strm.readArrayString();
			tobj.configFileZ = (ConfigFileZ)strm.readObject();
			tobj.lockZ = (LockZ)strm.readObject();
			tobj.ixdatastreamMethodReturn = (ConfigFile[])strm.readArrayObject();
			tobj.ixdatastreamMethodException = strm.readString();
		}

		public override void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutConfigFiles tobj = (IxDataStreamMethodIXServicePortIFCheckoutConfigFiles)obj;
			strm.writeObject(tobj.ci);
			strm.writeArrayString(tobj.names);
			strm.writeObject(tobj.configFileZ);
			strm.writeObject(tobj.lockZ);
			strm.writeArrayObject(tobj.ixdatastreamMethodReturn);
			strm.writeString(tobj.ixdatastreamMethodException);
		}

		public override String getInterfaceName() {
			return "IXServicePortIF";
		}

		public override void execute(Object targetInterface) {
			try {
				IXServicePortIF _ixi = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = _ixi.checkoutConfigFiles(ci, names, configFileZ, lockZ);
			} catch (Exception t) {
				ixdatastreamMethodException = t.ToString();
			} finally {
				ci = null;
				names = null;
				configFileZ = null;
				lockZ = null;
			}
		}
	}
}

/*
 * Moves one checkinMap call on IXServicePortIF through an IxDataStream and replays it on a target.
 * The client info, domain name, id, object id, key-value data and unlockZ travel with the
 * exception text. read and write use the same order and the matching typed call for each field.
 * execute passes them to checkinMap, keeps any exception as text and clears the arguments
 * afterwards.
 */
using System;

namespace JalteTia.IndexServer {
	/// <summary>
	/// Represents a method call on the interface IXServicePortIF.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckinMap : IxDataStream.Method {

		/// <exclude />
		internal ClientInfo ci;

		/// <exclude />
		internal string domainName;

		/// <exclude />
		internal string id;

		/// <exclude />
		internal int objId;

		/// <exclude />
		internal KeyValue[] data;

		/// <exclude />
		internal LockZ unlockZ;

		/// <exclude />
		internal string ixdatastreamMethodException;

		/// <exclude />
		public override object createObject() {

			return new IxDataStreamMethodIXServicePortIFCheckinMap();

		}

		/// <exclude />
		public override object createArray(int size) {

			return new IxDataStreamMethodIXServicePortIFCheckinMap[size];

		}

		/// <exclude />
		public override void read(IxDataStream.Input strm, object obj) {

			IxDataStreamMethodIXServicePortIFCheckinMap u = (IxDataStreamMethodIXServicePortIFCheckinMap)obj;
			u.ci = (ClientInfo)strm.readObject();
			u.domainName = strm.readString();
			u.id = strm.readString();
			// objId is read with readInt between string and array fields; changing its type or
			// position here needs the same change in write.
			u.objId = strm.readInt();
			u.data = (KeyValue[])strm.readArrayObject();
			u.unlockZ = (LockZ)strm.readObject();
			u.ixdatastreamMethodException = strm.readString();

		}

		/// <exclude />
		public override void write(IxDataStream.Output strm, object obj) {

			IxDataStreamMethodIXServicePortIFCheckinMap u = (IxDataStreamMethodIXServicePortIFCheckinMap)obj;
			strm.writeObject(u.ci);
			strm.writeString(u.domainName);
			strm.writeString(u.id);
			strm.writeInt(u.objId);
			strm.writeArrayObject(u.data);
			strm.writeObject(u.unlockZ);
			strm.writeString(u.ixdatastreamMethodException);

		}

		/// <exclude />
		public override string getInterfaceName() {

			return "IXServicePortIF";

		}

		/// <exclude />
		public override void execute(object targetInterface) {

			try {
				IXServicePortIF ti = (IXServicePortIF)targetInterface;
				ti.checkinMap(ci, domainName, id, objId, data, unlockZ);
			}
			catch (System.Exception cause) {
				ixdatastreamMethodException = cause.ToString();
			}
			finally {
				// objId is an int and is not reset; it keeps its value after execute.
				ci = null;
				domainName = null;
				id = null;
				data = null;
				unlockZ = null;
			}

		}
	}
}

/*
 * Wraps IXServicePortIF.checkoutDoc for the data stream: one instance holds the five arguments,
 * the returned EditInfo and an exception text, so a single field layout carries both the call and
 * its outcome. read and write handle the seven fields in the same order, and execute makes the
 * call, stores its result or the exception text, then clears the reference arguments.
 */
using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   checkoutDoc - Check out the current version of a document from the archive.
	///  </summary>
	/// <remarks>
	///   Check out the current version of a document from the archive.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFCheckoutDoc : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal String objId;
		internal String docId;
		internal EditInfoZ editInfoZ;
		internal LockZ lockZ;
		/// <summary>
		/// Assigned by execute only when checkoutDoc returns; if it throws, this keeps whatever
		/// value it held before.
		/// </summary>
		internal EditInfo ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutDoc();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutDoc[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			// Order must match write exactly: ci, objId, docId, editInfoZ, lockZ, result,
			// exception; objId and docId are both strings, so swapping them would not fail but
			// would hand each value to the wrong parameter.
			IxDataStreamMethodIXServicePortIFCheckoutDoc slObj = (IxDataStreamMethodIXServicePortIFCheckoutDoc)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.objId = strm.readString();
			slObj.docId = strm.readString();
			slObj.editInfoZ = (EditInfoZ)strm.readObject();
			slObj.lockZ = (LockZ)strm.readObject();
			slObj.ixdatastreamMethodReturn = (EditInfo)strm.readObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckoutDoc slObj = (IxDataStreamMethodIXServicePortIFCheckoutDoc)obj;
			strm.writeObject(slObj.ci);
			strm.writeString(slObj.objId);
			strm.writeString(slObj.docId);
			strm.writeObject(slObj.editInfoZ);
			strm.writeObject(slObj.lockZ);
			strm.writeObject(slObj.ixdatastreamMethodReturn);
			strm.writeString(slObj.ixdatastreamMethodException);
		}

		/// <inheritdoc />
		public override String getInterfaceName()
		{ 
			return "IXServicePortIF";
		}

		/// <inheritdoc />
		public override void execute(System.Object targetInterface)
		{
			try
			{
				IXServicePortIF obj = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = obj.checkoutDoc(ci,objId,docId,editInfoZ,lockZ);
			}
			catch (System.Exception ex)
			{
				// Stored as text so the failure can be written like any other string field.
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// The result and exception fields are left untouched so they can still be written
				// after the arguments are dropped.
				ci = null;
				objId = null;
				docId = null;
				editInfoZ = null;
				lockZ = null;
			}
		}
	}
}

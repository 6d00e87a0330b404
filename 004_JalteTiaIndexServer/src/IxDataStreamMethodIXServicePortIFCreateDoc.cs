/*
 * Wraps IXServicePortIF.createDoc for the data stream: parent id, mask id, template name and an
 * EditInfoZ go in, and the created EditInfo or an exception text comes out. read and write move
 * ci, the three strings, editInfoZ, the result and the exception text in one fixed order. execute
 * calls the interface, keeps its result or the exception text, and then nulls every argument.
 */
using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   createDoc - Create an archive document.
	///  </summary>
	/// <remarks>
	///   Create an archive document.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFCreateDoc : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal String parentId;
		internal String maskId;
		/// <summary>
		/// parentId, maskId and docTemplate are all strings, so a change in their stream order
		/// would not raise an error but would pass each value as the wrong argument.
		/// </summary>
		internal String docTemplate;
		internal EditInfoZ editInfoZ;
		internal EditInfo ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCreateDoc();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCreateDoc[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCreateDoc slObj = (IxDataStreamMethodIXServicePortIFCreateDoc)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.parentId = strm.readString();
			slObj.maskId = strm.readString();
			slObj.docTemplate = strm.readString();
			slObj.editInfoZ = (EditInfoZ)strm.readObject();
			// The result is read even for a call not yet executed; it may then be null.
			slObj.ixdatastreamMethodReturn = (EditInfo)strm.readObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCreateDoc slObj = (IxDataStreamMethodIXServicePortIFCreateDoc)obj;
			strm.writeObject(slObj.ci);
			strm.writeString(slObj.parentId);
			strm.writeString(slObj.maskId);
			strm.writeString(slObj.docTemplate);
			strm.writeObject(slObj.editInfoZ);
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
				// If createDoc throws, this assignment is skipped and the previous result value
				// stays.
				ixdatastreamMethodReturn = obj.createDoc(ci,parentId,maskId,docTemplate,editInfoZ);
			}
			catch (System.Exception ex)
			{
				// Exception text replaces the exception object so it can be serialized as a plain
				// string.
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// Clears all five arguments after success or failure; the result and exception
				// stay for writing.
				ci = null;
				parentId = null;
				maskId = null;
				docTemplate = null;
				editInfoZ = null;
			}
		}
	}
}

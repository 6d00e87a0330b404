/*
 * Wraps IXServicePortIF.getConstants for the data stream: a ClientInfo goes in, and an
 * IXServicePortC or an exception text comes out. read and write move ci, the result and the
 * exception in that order, and execute calls the interface, keeps its result or the exception's
 * ToString text, then clears ci.
 */
using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   getConstants - Get IXServicePortC.
	///  </summary>
	/// <remarks>
	///   Get IXServicePortC.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFGetConstants : IxDataStream.Method
	{
		internal ClientInfo ci;
		/// <summary>
		/// Set by execute only when getConstants returns normally.
		/// </summary>
		internal IXServicePortC ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFGetConstants();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFGetConstants[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			// Order ci, result, exception must match write exactly.
			IxDataStreamMethodIXServicePortIFGetConstants slObj = (IxDataStreamMethodIXServicePortIFGetConstants)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.ixdatastreamMethodReturn = (IXServicePortC)strm.readObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFGetConstants slObj = (IxDataStreamMethodIXServicePortIFGetConstants)obj;
			strm.writeObject(slObj.ci);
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
				// A failed cast of targetInterface also lands in the catch below.
				ixdatastreamMethodReturn = obj.getConstants(ci);
			}
			catch (System.Exception ex)
			{
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// Runs after success and failure; the result and exception fields are kept.
				ci = null;
			}
		}
	}
}

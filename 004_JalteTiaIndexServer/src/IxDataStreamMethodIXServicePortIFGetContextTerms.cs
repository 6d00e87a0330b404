/*
 * Wraps IXServicePortIF.getContextTerms for the data stream: a FindInfo, a field name and a max
 * count go in, and a ContextTerm array or an exception text comes out. read and write move ci,
 * findInfo, field, max, the result array and the exception string in one fixed order. execute
 * calls the interface, keeps its result or the exception text, then clears the reference
 * arguments.
 */
using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   getContextTerms - Get all completing terms for a search index.
	///  </summary>
	/// <remarks>
	///   Get all completing terms for a search index.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFGetContextTerms : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal FindInfo findInfo;
		internal String field;
		/// <summary>
		/// max is an int, so execute does not clear it and it keeps its value after the call.
		/// </summary>
		internal int max;
		internal ContextTerm[] ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFGetContextTerms();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFGetContextTerms[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			// Order must match write; the result is an array and so uses readArrayObject, like
			// writeArrayObject on the other side.
			IxDataStreamMethodIXServicePortIFGetContextTerms slObj = (IxDataStreamMethodIXServicePortIFGetContextTerms)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.findInfo = (FindInfo)strm.readObject();
			slObj.field = strm.readString();
			slObj.max = strm.readInt();
			slObj.ixdatastreamMethodReturn = (ContextTerm[])strm.readArrayObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFGetContextTerms slObj = (IxDataStreamMethodIXServicePortIFGetContextTerms)obj;
			strm.writeObject(slObj.ci);
			strm.writeObject(slObj.findInfo);
			strm.writeString(slObj.field);
			strm.writeInt(slObj.max);
			strm.writeArrayObject(slObj.ixdatastreamMethodReturn);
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
				// If the call throws, this assignment is skipped and the previous result stays.
				ixdatastreamMethodReturn = obj.getContextTerms(ci,findInfo,field,max);
			}
			catch (System.Exception ex)
			{
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// max is left alone because an int cannot be set to null.
				ci = null;
				findInfo = null;
				field = null;
			}
		}
	}
}

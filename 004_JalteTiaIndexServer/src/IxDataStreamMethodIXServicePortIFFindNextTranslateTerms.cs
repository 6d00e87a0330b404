/*
 * Wraps IXServicePortIF.findNextTranslateTerms for the data stream: a search id with idx and max
 * selects further terms of an earlier search, and a FindResult or an exception text comes back.
 * read and write move ci, searchId, idx, max, the result and the exception in one fixed order.
 * execute calls the interface, keeps its result or the exception text, then clears the reference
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
	///   findNextTranslateTerms - Find more translate terms of a search.
	///  </summary>
	/// <remarks>
	///   Find more translate terms of a search.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFFindNextTranslateTerms : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal String searchId;
		/// <summary>
		/// idx and max are passed to the call unchanged; being ints, they are not cleared by
		/// execute and keep their values.
		/// </summary>
		internal int idx;
		internal int max;
		internal FindResult ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFFindNextTranslateTerms();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFFindNextTranslateTerms[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindNextTranslateTerms slObj = (IxDataStreamMethodIXServicePortIFFindNextTranslateTerms)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.searchId = strm.readString();
			// Both ints are read with readInt in the order idx then max, matching write; swapping
			// them would silently exchange start index and count.
			slObj.idx = strm.readInt();
			slObj.max = strm.readInt();
			slObj.ixdatastreamMethodReturn = (FindResult)strm.readObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindNextTranslateTerms slObj = (IxDataStreamMethodIXServicePortIFFindNextTranslateTerms)obj;
			strm.writeObject(slObj.ci);
			strm.writeString(slObj.searchId);
			strm.writeInt(slObj.idx);
			strm.writeInt(slObj.max);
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
				ixdatastreamMethodReturn = obj.findNextTranslateTerms(ci,searchId,idx,max);
			}
			catch (System.Exception ex)
			{
				// On failure the result field is not assigned and keeps its earlier value.
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// Only ci and searchId are references, so only they are set to null.
				ci = null;
				searchId = null;
			}
		}
	}
}

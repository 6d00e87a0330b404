/*
 * Wraps IXServicePortIF.collectJobStates for the data stream: a ClientInfo and three boolean flags
 * go in, and a JobState array or an exception text comes out. read and write process ci, the three
 * flags, the result array and the exception string in the same order. execute makes the call,
 * keeps its result or the exception's ToString text, then clears ci.
 */
using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   collectJobStates - Get JobStates of the server.
	///  </summary>
	/// <remarks>
	///   Get JobStates of the server.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFCollectJobStates : IxDataStream.Method
	{
		internal ClientInfo ci;
		/// <summary>
		/// The three flags are bools, so the finally block in execute cannot null them and they
		/// keep their values after the call.
		/// </summary>
		internal bool activeJobs;
		internal bool finishedJobs;
		internal bool fullInfo;
		internal JobState[] ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCollectJobStates();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCollectJobStates[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			// The flags sit between ci and the result array; reading them in another order than
			// write uses would misalign every field after them.
			IxDataStreamMethodIXServicePortIFCollectJobStates slObj = (IxDataStreamMethodIXServicePortIFCollectJobStates)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.activeJobs = strm.readBoolean();
			slObj.finishedJobs = strm.readBoolean();
			slObj.fullInfo = strm.readBoolean();
			slObj.ixdatastreamMethodReturn = (JobState[])strm.readArrayObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCollectJobStates slObj = (IxDataStreamMethodIXServicePortIFCollectJobStates)obj;
			strm.writeObject(slObj.ci);
			strm.writeBoolean(slObj.activeJobs);
			strm.writeBoolean(slObj.finishedJobs);
			strm.writeBoolean(slObj.fullInfo);
			// The result goes through the array variant of the stream calls, matching
			// readArrayObject in read.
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
				ixdatastreamMethodReturn = obj.collectJobStates(ci,activeJobs,finishedJobs,fullInfo);
			}
			catch (System.Exception ex)
			{
				// On failure ixdatastreamMethodReturn is not assigned here and keeps its earlier
				// value.
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// Only ci is a reference among the arguments, so it is the only one cleared.
				ci = null;
			}
		}
	}
}

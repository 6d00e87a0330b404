/*
 * Wraps IXServicePortIF.createReminder for the data stream: a ClientInfo and an object id go in,
 * and a Reminder or an exception text comes out. read and write keep ci, objId, the result and the
 * exception string in the same order. execute calls the interface, keeps its result or the
 * exception's ToString text, then clears both arguments.
 */
using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   createReminder - Create a reminder instance.
	///  </summary>
	/// <remarks>
	///   Create a reminder instance.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFCreateReminder : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal String objId;
		/// <summary>
		/// Set by execute only when createReminder returns normally.
		/// </summary>
		internal Reminder ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCreateReminder();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCreateReminder[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			// Uses the order ci, objId, result, exception, the same as write; a mismatch would
			// misread every later field.
			IxDataStreamMethodIXServicePortIFCreateReminder slObj = (IxDataStreamMethodIXServicePortIFCreateReminder)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.objId = strm.readString();
			slObj.ixdatastreamMethodReturn = (Reminder)strm.readObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCreateReminder slObj = (IxDataStreamMethodIXServicePortIFCreateReminder)obj;
			strm.writeObject(slObj.ci);
			strm.writeString(slObj.objId);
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
				// Any exception from the call, including a failed cast of targetInterface, ends up
				// in ixdatastreamMethodException.
				ixdatastreamMethodReturn = obj.createReminder(ci,objId);
			}
			catch (System.Exception ex)
			{
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// Arguments are dropped whether the call succeeded or threw.
				ci = null;
				objId = null;
			}
		}
	}
}

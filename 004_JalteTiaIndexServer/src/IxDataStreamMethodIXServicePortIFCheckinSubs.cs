/*
 * Wraps the checkinSubs call of IXServicePortIF as a data-stream method object. read and write
 * move its fields through the stream in one fixed order, and execute calls the interface with
 * them. The call returns nothing, so the only outcome this object can carry back is
 * ixdatastreamMethodException, which stays null when no failure was caught.
 */
using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   checkinSubs - Checkin sub knoten.
	///  </summary>
	/// <remarks>
	///   Checkin sub knoten.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFCheckinSubs : IxDataStream.Method
	{
		/// <summary>
		/// Arguments of checkinSubs; execute sets all three to null after the call, whether it
		/// returned or threw.
		/// </summary>
		internal ClientInfo ci;
		internal SubsInfo[] deps;
		internal LockZ unlockZ;
		/// <summary>
		/// Holds the caught exception's ToString text, which includes type, message and stack
		/// trace, because the exception object itself is not serialized.
		/// </summary>
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckinSubs();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckinSubs[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			// Fills the instance passed in, not this one, in the same order write uses; any change
			// to one list must be made in the other or later fields are misread.
			IxDataStreamMethodIXServicePortIFCheckinSubs slObj = (IxDataStreamMethodIXServicePortIFCheckinSubs)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.deps = (SubsInfo[])strm.readArrayObject();
			slObj.unlockZ = (LockZ)strm.readObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckinSubs slObj = (IxDataStreamMethodIXServicePortIFCheckinSubs)obj;
			strm.writeObject(slObj.ci);
			strm.writeArrayObject(slObj.deps);
			strm.writeObject(slObj.unlockZ);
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
				obj.checkinSubs(ci,deps,unlockZ);
			}
			catch (System.Exception ex)
			{
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// Runs after success and failure alike, so a later write of this instance sends
				// null for the cleared arguments.
				ci = null;
				deps = null;
				unlockZ = null;
			}
		}
	}
}

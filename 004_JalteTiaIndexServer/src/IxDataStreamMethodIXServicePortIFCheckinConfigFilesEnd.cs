using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   checkinConfigFilesEnd - Checkin/end configFiles.
	///  </summary>
	/// <remarks>
	///   The parameter configFiles is a list of different modified config files which are to
  ///   be checked in or terminated. Note that a single call to checkinConfigFilesEnd can update
  ///   one or many config files. <br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd : IxDataStream.Method
	{
		/// <summary>
		/// configFiles is an array, so a single call can check in or end several config files. The
		/// array that comes back is stored separately.
		/// </summary>
		internal ClientInfo ci;
		internal ConfigFile[] configFiles;
		internal LockZ unlockZ;
		internal ConfigFile[] ixdatastreamMethodReturn;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			// The input and output arrays have the same type, so only their position tells them
			// apart; keep the order the same in read and write.
			IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd slObj = (IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.configFiles = (ConfigFile[])strm.readArrayObject();
			slObj.unlockZ = (LockZ)strm.readObject();
			slObj.ixdatastreamMethodReturn = (ConfigFile[])strm.readArrayObject();
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd slObj = (IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd)obj;
			strm.writeObject(slObj.ci);
			strm.writeArrayObject(slObj.configFiles);
			strm.writeObject(slObj.unlockZ);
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
				// Any exception is stored as text and ixdatastreamMethodReturn stays unset.
				ixdatastreamMethodReturn = obj.checkinConfigFilesEnd(ci,configFiles,unlockZ);
			}
			catch (System.Exception ex)
			{
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// The input array and the unlock option are cleared so they are not sent back with
				// the result.
				ci = null;
				configFiles = null;
				unlockZ = null;
			}
		}
	}
}

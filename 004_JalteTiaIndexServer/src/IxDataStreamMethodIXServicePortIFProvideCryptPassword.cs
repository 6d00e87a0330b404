using System;
using System.CodeDom.Compiler;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Xml.Serialization;

namespace JalteTia.IndexServer
{
  /// <summary>
	///   provideCryptPassword - Cryptographic functions require a password for encryption and decryption of servent keys.
	///                          With provideCryptPassword you'll deliver the password for the set of keys of the current user.
	///  </summary>
	/// <remarks>
	///   With provideCryptPassword you'll deliver the cryptographic password or passcode for the set of keys of the current user.<br/>
  ///   Cryptographic functions require a password for encryption and decryption of servent keys.<br/>
  /// </remarks>
	internal class IxDataStreamMethodIXServicePortIFProvideCryptPassword : IxDataStream.Method
	{
		/// <summary>
		/// Call arguments and error text for provideCryptPassword. This call returns nothing, so
		/// there is no return field.
		/// </summary>
		internal ClientInfo ci;
		internal String encryptionSet;
		internal String pwd;
		internal String ixdatastreamMethodException;

		/// <inheritdoc />
		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFProvideCryptPassword();
		}

		/// <inheritdoc />
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFProvideCryptPassword[size];
		}

		/// <inheritdoc />
		public override void read(IxDataStream.Input strm, object obj)
		{
			// The read order must match the write order below field for field, or every later
			// value is decoded as the wrong type.
			IxDataStreamMethodIXServicePortIFProvideCryptPassword slObj = (IxDataStreamMethodIXServicePortIFProvideCryptPassword)obj;
			slObj.ci = (ClientInfo)strm.readObject();
			slObj.encryptionSet = strm.readString();
			slObj.pwd = strm.readString();
			// The exception text is carried in the same record as the arguments, so a failed call
			// still returns a full record.
			slObj.ixdatastreamMethodException = strm.readString();
		}

		/// <inheritdoc />
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFProvideCryptPassword slObj = (IxDataStreamMethodIXServicePortIFProvideCryptPassword)obj;
			strm.writeObject(slObj.ci);
			strm.writeString(slObj.encryptionSet);
			strm.writeString(slObj.pwd);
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
				// Any exception, including a failed cast, is stored as text instead of being
				// thrown past the stream dispatcher.
				IXServicePortIF obj = (IXServicePortIF)targetInterface;
				obj.provideCryptPassword(ci,encryptionSet,pwd);
			}
			catch (System.Exception ex)
			{
				ixdatastreamMethodException = ex.ToString();
			}
			finally
			{
				// The arguments are cleared after the call, including the password, so only the
				// result fields remain when the record is written back.
				ci = null;
				encryptionSet = null;
				pwd = null;
			}
		}
	}
}

/*
 * Carries one getImportZipUrl call on an IXServicePortIF target through an IxDataStream. read and
 * write stream the client info, the import id, the returned string and the exception string in
 * that order, which must stay the same in both. execute casts the target, stores the returned
 * string or the exception text, and then clears the two arguments.
 */
namespace JalteTia.IndexServer
{
	internal class IxDataStreamMethodIXServicePortIFGetImportZipUrl : IxDataStream.Method
	{
		internal ClientInfo ci;
		internal string importId;
		internal string ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFGetImportZipUrl();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFGetImportZipUrl[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFGetImportZipUrl obj_ = (IxDataStreamMethodIXServicePortIFGetImportZipUrl) obj;
			obj_.ci = (ClientInfo) strm.readObject();
			obj_.importId = strm.readString();
			// The return value here is a plain string, so it is read with readString rather than
			// readObject.
			obj_.ixdatastreamMethodReturn = strm.readString();
			obj_.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFGetImportZipUrl obj_ = (IxDataStreamMethodIXServicePortIFGetImportZipUrl) obj;
			strm.writeObject((object) obj_.ci);
			strm.writeString(obj_.importId);
			strm.writeString(obj_.ixdatastreamMethodReturn);
			strm.writeString(obj_.ixdatastreamMethodException);
		}
		public override string getInterfaceName()
		{
			return "IXServicePortIF";
		}
		public override void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF targetInterface_ = (IXServicePortIF) targetInterface;
				{
					ixdatastreamMethodReturn = targetInterface_.getImportZipUrl(ci, importId);
				}
			}
			catch (System.Exception exception)
			{
				{
					ixdatastreamMethodException = exception.ToString();
				}
			}
			finally
			{
				// Only the two arguments are reset, and the return and exception strings stay set.
				ci = default(ClientInfo);
				importId = default(string);
			}
		}
	}
}

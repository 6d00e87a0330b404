/*
 * Carries one onAfterCheckinSord notification for an IXServerEvents target through an
 * IxDataStream. The call returns nothing, so besides the six arguments only an exception string is
 * streamed. read and write handle the seven fields in one fixed order that both must share.
 * execute casts the target, makes the call, records any exception as text, and finally clears all
 * six arguments.
 */
namespace JalteTia.IndexServer
{
	internal class IxDataStreamMethodIXServerEventsOnAfterCheckinSord : IxDataStream.Method
	{
		internal IXServerEventsContext ec;
		internal Sord sord;
		internal Sord sordDB;
		internal Sord parentSord;
		internal SordZ sordZ;
		internal LockZ unlockZ;
		internal string ixdatastreamMethodException;

		public override object createObject()
		{
			return new IxDataStreamMethodIXServerEventsOnAfterCheckinSord();
		}
		public override object createArray(int size)
		{
			return new IxDataStreamMethodIXServerEventsOnAfterCheckinSord[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServerEventsOnAfterCheckinSord obj_ = (IxDataStreamMethodIXServerEventsOnAfterCheckinSord) obj;
			obj_.ec = (IXServerEventsContext) strm.readObject();
			obj_.sord = (Sord) strm.readObject();
			obj_.sordDB = (Sord) strm.readObject();
			obj_.parentSord = (Sord) strm.readObject();
			obj_.sordZ = (SordZ) strm.readObject();
			obj_.unlockZ = (LockZ) strm.readObject();
			// The exception string is read last, so write must also put it after unlockZ.
			obj_.ixdatastreamMethodException = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServerEventsOnAfterCheckinSord obj_ = (IxDataStreamMethodIXServerEventsOnAfterCheckinSord) obj;
			strm.writeObject((object) obj_.ec);
			strm.writeObject((object) obj_.sord);
			strm.writeObject((object) obj_.sordDB);
			strm.writeObject((object) obj_.parentSord);
			strm.writeObject((object) obj_.sordZ);
			strm.writeObject((object) obj_.unlockZ);
			strm.writeString(obj_.ixdatastreamMethodException);
		}
		public override string getInterfaceName()
		{
			return "IXServerEvents";
		}
		public override void execute(object targetInterface)
		{
			try
			{
				IXServerEvents targetInterface_ = (IXServerEvents) targetInterface;
				{
					targetInterface_.onAfterCheckinSord(ec, sord, sordDB, parentSord, sordZ, unlockZ);
				}
			}
			catch (System.Exception exception)
			{
				{
					// A thrown exception, including a failed cast of the target, is turned into
					// text here instead of leaving execute.
					ixdatastreamMethodException = exception.ToString();
				}
			}
			finally
			{
				// Runs on success and failure alike, so after execute only the exception field can
				// still hold data.
				ec = default(IXServerEventsContext);
				sord = default(Sord);
				sordDB = default(Sord);
				parentSord = default(Sord);
				sordZ = default(SordZ);
				unlockZ = default(LockZ);
			}
		}
	}
}

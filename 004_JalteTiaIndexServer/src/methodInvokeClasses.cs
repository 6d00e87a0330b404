/*
 * Each class packages one call on the IXServicePortIF interface as a record that an IxDataStream
 * can carry in both directions. Its fields hold the call's arguments, then any return value, then
 * an exception text, and read and write handle them in that same order, so one record can hold
 * both a request and its outcome. execute casts the target, makes the call, stores the result or
 * the text of a thrown exception, and then clears argument references in a finally block. The
 * methods fit together when called as read, execute, write: read fills the arguments, execute
 * replaces them with the outcome, and write then emits the outcome next to the cleared arguments.
 */
using System;
namespace JalteTia.IndexServer
{
	/// <summary>
	/// Record for a setServerInfo call, which returns nothing, so only the exception text follows
	/// the two arguments on the stream.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFSetServerInfo : IxDataStream.Method
	{
		/// <summary>
		/// Client context passed as the first argument of every call in this file; read restores it
		/// with readObject and a cast, so a null read from the stream stays null.
		/// </summary>
		internal JalteTia.IndexServer.ClientInfo ci;
		internal JalteTia.IndexServer.ServerInfo serverInfo;
		/// <summary>
		/// Set by read from the stream, or by execute after a failed call, where it holds
		/// __e.ToString(); in .NET that text includes the exception type, message and stack trace.
		/// </summary>
		internal string ixdatastreamMethodException;
		/// <summary>
		/// Returns a fresh instance with every field at its default; read does not build an object
		/// itself but fills the one it is handed, so a caller needs this first.
		/// </summary>
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFSetServerInfo();
		}

		/// <summary>
		/// Allocates the array only, so createArray(3) gives three null slots, not three records.
		/// </summary>
		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFSetServerInfo[size];
		}

		/// <summary>
		/// Values are consumed one after another with no keys, so this order must match write
		/// exactly; swapping ci and serverInfo would pass each value to the other's cast and throw
		/// InvalidCastException.
		/// </summary>
		override public void read(IxDataStream.Input strm, object obj)
		{
			// The cast throws InvalidCastException when obj is another type, and read does not
			// catch it.
			IxDataStreamMethodIXServicePortIFSetServerInfo _obj = (IxDataStreamMethodIXServicePortIFSetServerInfo)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.serverInfo = (JalteTia.IndexServer.ServerInfo)strm.readObject();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		/// <summary>
		/// Mirrors read step for step, so adding a parameter means inserting it at the same
		/// position in both methods.
		/// </summary>
		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFSetServerInfo _obj = (IxDataStreamMethodIXServicePortIFSetServerInfo)obj;
			strm.writeObject(_obj.ci);
			strm.writeObject(_obj.serverInfo);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		/// <summary>
		/// Names the interface that execute casts its target to; every record in this file returns
		/// this same string.
		/// </summary>
		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		/// <summary>
		/// Any exception, including an InvalidCastException from the cast below when the target
		/// does not implement IXServicePortIF, is turned into text instead of propagating, so
		/// callers must check ixdatastreamMethodException rather than rely on a throw.
		/// </summary>
		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				_obj.setServerInfo(ci, serverInfo);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				// Runs whether or not the call threw and drops the argument references once they
				// are used; the exception field is kept so write can still emit it.
				ci = null;
				serverInfo = null;
			}
		}

	}
	/// <summary>
	/// Same pattern for invalidateCache, which takes an int flags argument and returns nothing.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFInvalidateCache : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		/// <summary>
		/// Carried with readInt and writeInt in the second position, between ci and the exception
		/// text.
		/// </summary>
		internal int flags;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFInvalidateCache();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFInvalidateCache[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFInvalidateCache _obj = (IxDataStreamMethodIXServicePortIFInvalidateCache)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.flags = strm.readInt();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFInvalidateCache _obj = (IxDataStreamMethodIXServicePortIFInvalidateCache)obj;
			strm.writeObject(_obj.ci);
			strm.writeInt(_obj.flags);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				_obj.invalidateCache(ci, flags);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				// Only ci is cleared here; flags is a value type and keeps the number it was read
				// with, so a later write still emits it.
				ci = null;
			}
		}

	}
	/// <summary>
	/// Record for importWorkFlow, whose int result sits between the arguments and the exception
	/// text on the stream.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFImportWorkFlow : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string flowName;
		/// <summary>
		/// Carried as a single byte array through readArrayByte and writeArrayByte rather than as
		/// an object.
		/// </summary>
		internal byte[] fileData;
		/// <summary>
		/// Holds importWorkFlow's result after a successful execute; if the call throws, it keeps
		/// whatever read put there, which is 0 for a record fresh from createObject.
		/// </summary>
		internal int ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFImportWorkFlow();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFImportWorkFlow[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFImportWorkFlow _obj = (IxDataStreamMethodIXServicePortIFImportWorkFlow)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.flowName = (string)strm.readString();
			_obj.fileData = (byte[])strm.readArrayByte();
			_obj.ixdatastreamMethodReturn = strm.readInt();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFImportWorkFlow _obj = (IxDataStreamMethodIXServicePortIFImportWorkFlow)obj;
			strm.writeObject(_obj.ci);
			strm.writeString(_obj.flowName);
			strm.writeArrayByte(_obj.fileData);
			strm.writeInt(_obj.ixdatastreamMethodReturn);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				// The assignment runs only when importWorkFlow returns normally, so after an
				// exception this field is left as it was.
				ixdatastreamMethodReturn = _obj.importWorkFlow(ci, flowName, fileData);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				ci = null;
				flowName = null;
			}
		}

	}
	/// <summary>
	/// Record for finishExport, which takes an export identifier string and returns nothing.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFFinishExport : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string exportId;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFFinishExport();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFFinishExport[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFinishExport _obj = (IxDataStreamMethodIXServicePortIFFinishExport)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.exportId = (string)strm.readString();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFinishExport _obj = (IxDataStreamMethodIXServicePortIFFinishExport)obj;
			strm.writeObject(_obj.ci);
			strm.writeString(_obj.exportId);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				_obj.finishExport(ci, exportId);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				ci = null;
				// Both references are released even when finishExport threw, so after execute only
				// the exception text is meaningful.
				exportId = null;
			}
		}

	}
	/// <summary>
	/// Record for findNextSords: a search identifier, two ints and a SordZ go in, and a FindResult
	/// comes out.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFFindNextSords : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string searchId;
		internal int idx;
		internal int max;
		internal JalteTia.IndexServer.SordZ sordZ;
		internal JalteTia.IndexServer.FindResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFFindNextSords();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFFindNextSords[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindNextSords _obj = (IxDataStreamMethodIXServicePortIFFindNextSords)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.searchId = (string)strm.readString();
			// idx and max are two ints read back to back, so only their position tells them apart;
			// swapping them in read or write would quietly exchange the values instead of failing
			// a cast.
			_obj.idx = strm.readInt();
			_obj.max = strm.readInt();
			_obj.sordZ = (JalteTia.IndexServer.SordZ)strm.readObject();
			// The return slot is read even for a request, so a record fresh from read may already
			// hold a FindResult from the stream until execute overwrites it.
			_obj.ixdatastreamMethodReturn = (JalteTia.IndexServer.FindResult)strm.readObject();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindNextSords _obj = (IxDataStreamMethodIXServicePortIFFindNextSords)obj;
			strm.writeObject(_obj.ci);
			strm.writeString(_obj.searchId);
			strm.writeInt(_obj.idx);
			strm.writeInt(_obj.max);
			strm.writeObject(_obj.sordZ);
			strm.writeObject(_obj.ixdatastreamMethodReturn);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				// idx and max are handed on unchanged, and being value types they are not reset in
				// the finally block.
				ixdatastreamMethodReturn = _obj.findNextSords(ci, searchId, idx, max, sordZ);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				ci = null;
				searchId = null;
				sordZ = null;
			}
		}

	}
	/// <summary>
	/// Record for findFirstWorkflows, with a FindWorkflowInfo and a WFDiagramZ separated by an int
	/// max, returning a FindResult.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFFindFirstWorkflows : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal JalteTia.IndexServer.FindWorkflowInfo findInfo;
		internal int max;
		internal JalteTia.IndexServer.WFDiagramZ wfDiagramZ;
		internal JalteTia.IndexServer.FindResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFFindFirstWorkflows();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFFindFirstWorkflows[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindFirstWorkflows _obj = (IxDataStreamMethodIXServicePortIFFindFirstWorkflows)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.findInfo = (JalteTia.IndexServer.FindWorkflowInfo)strm.readObject();
			_obj.max = strm.readInt();
			// Read after max and before the return slot, matching the position write gives it.
			_obj.wfDiagramZ = (JalteTia.IndexServer.WFDiagramZ)strm.readObject();
			_obj.ixdatastreamMethodReturn = (JalteTia.IndexServer.FindResult)strm.readObject();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindFirstWorkflows _obj = (IxDataStreamMethodIXServicePortIFFindFirstWorkflows)obj;
			strm.writeObject(_obj.ci);
			strm.writeObject(_obj.findInfo);
			strm.writeInt(_obj.max);
			strm.writeObject(_obj.wfDiagramZ);
			strm.writeObject(_obj.ixdatastreamMethodReturn);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = _obj.findFirstWorkflows(ci, findInfo, max, wfDiagramZ);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				// All three reference arguments are released, leaving max, the result and the
				// exception text for write.
				ci = null;
				findInfo = null;
				wfDiagramZ = null;
			}
		}

	}
	/// <summary>
	/// Record for findFirstReportInfos, taking FindReportInfo options and an int max and returning
	/// a FindResult.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFFindFirstReportInfos : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal JalteTia.IndexServer.FindReportInfo opts;
		internal int max;
		internal JalteTia.IndexServer.FindResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFFindFirstReportInfos();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFFindFirstReportInfos[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindFirstReportInfos _obj = (IxDataStreamMethodIXServicePortIFFindFirstReportInfos)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.opts = (JalteTia.IndexServer.FindReportInfo)strm.readObject();
			_obj.max = strm.readInt();
			_obj.ixdatastreamMethodReturn = (JalteTia.IndexServer.FindResult)strm.readObject();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFFindFirstReportInfos _obj = (IxDataStreamMethodIXServicePortIFFindFirstReportInfos)obj;
			strm.writeObject(_obj.ci);
			strm.writeObject(_obj.opts);
			strm.writeInt(_obj.max);
			strm.writeObject(_obj.ixdatastreamMethodReturn);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				// On success the FindResult replaces whatever read stored in the return slot; on
				// failure that earlier value remains.
				ixdatastreamMethodReturn = _obj.findFirstReportInfos(ci, opts, max);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				ci = null;
				opts = null;
			}
		}

	}
	/// <summary>
	/// Record for deleteSord, the only call here with a bool result, carried by readBoolean and
	/// writeBoolean.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFDeleteSord : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string parentId;
		internal string objId;
		internal JalteTia.IndexServer.LockZ unlockZ;
		internal JalteTia.IndexServer.DeleteOptions deleteOptions;
		internal bool ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFDeleteSord();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFDeleteSord[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFDeleteSord _obj = (IxDataStreamMethodIXServicePortIFDeleteSord)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			// parentId and objId are two strings read back to back, so, as with idx and max, only
			// position separates them on the stream.
			_obj.parentId = (string)strm.readString();
			_obj.objId = (string)strm.readString();
			_obj.unlockZ = (JalteTia.IndexServer.LockZ)strm.readObject();
			_obj.deleteOptions = (JalteTia.IndexServer.DeleteOptions)strm.readObject();
			_obj.ixdatastreamMethodReturn = strm.readBoolean();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFDeleteSord _obj = (IxDataStreamMethodIXServicePortIFDeleteSord)obj;
			strm.writeObject(_obj.ci);
			strm.writeString(_obj.parentId);
			strm.writeString(_obj.objId);
			strm.writeObject(_obj.unlockZ);
			strm.writeObject(_obj.deleteOptions);
			strm.writeBoolean(_obj.ixdatastreamMethodReturn);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = _obj.deleteSord(ci, parentId, objId, unlockZ, deleteOptions);
			}
			catch (Exception __e)
			{
				// After a failure the bool result stays false for a fresh record, which looks like
				// a call that returned false unless the exception text is checked.
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				// Each of the four reference arguments, the two ids and both option objects, is
				// released here.
				ci = null;
				parentId = null;
				objId = null;
				unlockZ = null;
				deleteOptions = null;
			}
		}

	}
	/// <summary>
	/// Record for checkoutCryptInfos: an array of ids and a LockZ go in, and an array of CryptInfo
	/// comes out.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFCheckoutCryptInfos : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string[] ids;
		internal JalteTia.IndexServer.LockZ lockZ;
		internal JalteTia.IndexServer.CryptInfo[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutCryptInfos();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckoutCryptInfos[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckoutCryptInfos _obj = (IxDataStreamMethodIXServicePortIFCheckoutCryptInfos)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.ids = (string[])strm.readArrayString();
			_obj.lockZ = (JalteTia.IndexServer.LockZ)strm.readObject();
			// By C# array-cast rules this cast succeeds only if the returned array's runtime type
			// is CryptInfo[] or an array of a derived type; otherwise read throws
			// InvalidCastException.
			_obj.ixdatastreamMethodReturn = (JalteTia.IndexServer.CryptInfo[])strm.readArrayObject();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckoutCryptInfos _obj = (IxDataStreamMethodIXServicePortIFCheckoutCryptInfos)obj;
			strm.writeObject(_obj.ci);
			strm.writeArrayString(_obj.ids);
			strm.writeObject(_obj.lockZ);
			strm.writeArrayObject(_obj.ixdatastreamMethodReturn);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				// The returned array reference is stored as is, and it is not cleared in the
				// finally block, so write can emit it.
				ixdatastreamMethodReturn = _obj.checkoutCryptInfos(ci, ids, lockZ);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				ci = null;
				ids = null;
				lockZ = null;
			}
		}

	}
	/// <summary>
	/// Record for checkinNoteTemplates, with a NoteTemplate array, a NoteTemplateZ and a LockZ
	/// after ci and an int array result.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFCheckinNoteTemplates : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal JalteTia.IndexServer.NoteTemplate[] noteTemplates;
		internal JalteTia.IndexServer.NoteTemplateZ ntemplZ;
		internal JalteTia.IndexServer.LockZ unlockZ;
		internal int[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckinNoteTemplates();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckinNoteTemplates[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckinNoteTemplates _obj = (IxDataStreamMethodIXServicePortIFCheckinNoteTemplates)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			_obj.noteTemplates = (JalteTia.IndexServer.NoteTemplate[])strm.readArrayObject();
			_obj.ntemplZ = (JalteTia.IndexServer.NoteTemplateZ)strm.readObject();
			_obj.unlockZ = (JalteTia.IndexServer.LockZ)strm.readObject();
			// The int array result is carried by readArrayInt, so it needs no element-type check
			// like the object arrays.
			_obj.ixdatastreamMethodReturn = (int[])strm.readArrayInt();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckinNoteTemplates _obj = (IxDataStreamMethodIXServicePortIFCheckinNoteTemplates)obj;
			strm.writeObject(_obj.ci);
			strm.writeArrayObject(_obj.noteTemplates);
			strm.writeObject(_obj.ntemplZ);
			strm.writeObject(_obj.unlockZ);
			strm.writeArrayInt(_obj.ixdatastreamMethodReturn);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				// The four arguments are passed in the same order they were read, and only the int
				// array result is kept afterwards.
				ixdatastreamMethodReturn = _obj.checkinNoteTemplates(ci, noteTemplates, ntemplZ, unlockZ);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				// All four reference arguments are released whether checkinNoteTemplates returned
				// or threw.
				ci = null;
				noteTemplates = null;
				ntemplZ = null;
				unlockZ = null;
			}
		}

	}
	/// <summary>
	/// Record for checkinKeys, laid out like the note-template record without its NoteTemplateZ
	/// slot: a KeyInfo array and a LockZ in, an int array out.
	/// </summary>
	class IxDataStreamMethodIXServicePortIFCheckinKeys : IxDataStream.Method
	{
		internal JalteTia.IndexServer.ClientInfo ci;
		internal JalteTia.IndexServer.KeyInfo[] keyInfos;
		internal JalteTia.IndexServer.LockZ unlockZ;
		internal int[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public object createObject()
		{
			return new IxDataStreamMethodIXServicePortIFCheckinKeys();
		}

		override public object createArray(int size)
		{
			return new IxDataStreamMethodIXServicePortIFCheckinKeys[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckinKeys _obj = (IxDataStreamMethodIXServicePortIFCheckinKeys)obj;
			_obj.ci = (JalteTia.IndexServer.ClientInfo)strm.readObject();
			// Cast to KeyInfo[] under the same array-cast rule as the other object arrays, so an
			// array of another element type throws here.
			_obj.keyInfos = (JalteTia.IndexServer.KeyInfo[])strm.readArrayObject();
			_obj.unlockZ = (JalteTia.IndexServer.LockZ)strm.readObject();
			_obj.ixdatastreamMethodReturn = (int[])strm.readArrayInt();
			_obj.ixdatastreamMethodException = (string)strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			IxDataStreamMethodIXServicePortIFCheckinKeys _obj = (IxDataStreamMethodIXServicePortIFCheckinKeys)obj;
			strm.writeObject(_obj.ci);
			strm.writeArrayObject(_obj.keyInfos);
			strm.writeObject(_obj.unlockZ);
			strm.writeArrayInt(_obj.ixdatastreamMethodReturn);
			strm.writeString(_obj.ixdatastreamMethodException);
		}

		override public string getInterfaceName()
		{
			return "IXServicePortIF";
		}

		override public void execute(object targetInterface)
		{
			try
			{
				IXServicePortIF _obj = (IXServicePortIF)targetInterface;
				// On success the int array replaces the value read into the return slot; on an
				// exception that value is kept and the exception text is set instead.
				ixdatastreamMethodReturn = _obj.checkinKeys(ci, keyInfos, unlockZ);
			}
			catch (Exception __e)
			{
				ixdatastreamMethodException = __e.ToString();
			}
			finally
			{
				// Releases all three reference arguments, so after execute the record holds only
				// the outcome for write.
				ci = null;
				keyInfos = null;
				unlockZ = null;
			}
		}

	}
}

/*
 * Each class here packs one call of the IXServicePortIF interface into an object that an
 * IxDataStream can carry and run: its fields hold the call's arguments, then the return value when
 * the call has one, then the text of any exception. The read and write overrides move those fields
 * through the stream in one fixed sequence and cast what comes back to each field's type, so the
 * two methods must list the fields identically. execute casts the target to IXServicePortIF, calls
 * the matching method with the stored arguments, keeps the result or the exception text, and then
 * nulls the reference arguments. createObject and createArray give the stream empty instances and
 * arrays of each type, and getInterfaceName returns the same interface name for every class.
 */
using System;

namespace JalteTia.IndexServer {
	/// <summary>
	/// Carries one notifyServer call: ci and msg are the arguments, ixdatastreamMethodReturn
	/// receives the NotifyServerResult, and ixdatastreamMethodException receives error text only
	/// when the call throws.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFNotifyServer : IxDataStream.Method {
		internal ClientInfo ci;
		internal NotifyServerInfo msg;
		/// <summary>
		/// Keeps its prior value (null on a freshly created object) if notifyServer throws, because
		/// the assignment in execute never completes.
		/// </summary>
		internal NotifyServerResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		/// <summary>
		/// Factory that hands the stream a new empty instance for read to fill; the instance it is
		/// called on is left unchanged.
		/// </summary>
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFNotifyServer();
		}

		/// <summary>
		/// Builds an array of null slots, so size 3 gives three null entries; a negative size makes
		/// the array creation throw.
		/// </summary>
		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFNotifyServer[size];
		}

		/// <summary>
		/// Fills the obj argument rather than this, so one instance can deserialize others. The
		/// sequence ci, msg, return, exception must match write exactly, and a mismatch makes the
		/// casts throw InvalidCastException or assigns values to the wrong fields.
		/// </summary>
		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFNotifyServer m = (IxDataStreamMethodIXServicePortIFNotifyServer)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.msg = (NotifyServerInfo)strm.readObject();
			m.ixdatastreamMethodReturn = (NotifyServerResult)strm.readObject();
			// The failure travels as a plain string, so a receiver sees text, not a rethrown
			// exception object.
			m.ixdatastreamMethodException = strm.readString();
		}

		/// <summary>
		/// Mirrors read field for field; a new argument has to go in at the same position in both
		/// methods.
		/// </summary>
		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFNotifyServer m = (IxDataStreamMethodIXServicePortIFNotifyServer)obj;
			strm.writeObject(m.ci);
			strm.writeObject(m.msg);
			strm.writeObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		/// <summary>
		/// Every class in this file returns this same name, which matches the interface execute
		/// casts its target to.
		/// </summary>
		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		/// <summary>
		/// The cast sits inside the try, so a target that is not an IXServicePortIF is reported
		/// through ixdatastreamMethodException just like a failure of the call itself.
		/// </summary>
		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = myTargetInterface.notifyServer(ci, msg);
			} catch (System.Exception ixdatastreamInvocationException) {
				// ToString on a .NET exception yields its type, message and stack trace, and that
				// whole text is stored. Exceptions from the cast or the call do not escape
				// execute.
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// Runs on success and on failure alike, dropping the argument references so a
				// later write passes null for ci and msg while the result and error text remain.
				ci = null;
				msg = null;

			}
		}
	}


	/// <summary>
	/// Carries a getEditInfoFromESW call that takes a FileData array plus an EditInfoEswOptions and
	/// returns an EditInfo array.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFGetEditInfoFromESW : IxDataStream.Method {
		internal ClientInfo ci;
		internal FileData[] fileDatas;
		internal EditInfoEswOptions eswOptions;
		internal EditInfo[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFGetEditInfoFromESW();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFGetEditInfoFromESW[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFGetEditInfoFromESW m = (IxDataStreamMethodIXServicePortIFGetEditInfoFromESW)obj;
			m.ci = (ClientInfo)strm.readObject();
			// Array fields pair readArrayObject here with writeArrayObject at the same position in
			// write; the cast expects the stream to yield a FileData array.
			m.fileDatas = (FileData[])strm.readArrayObject();
			m.eswOptions = (EditInfoEswOptions)strm.readObject();
			m.ixdatastreamMethodReturn = (EditInfo[])strm.readArrayObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFGetEditInfoFromESW m = (IxDataStreamMethodIXServicePortIFGetEditInfoFromESW)obj;
			strm.writeObject(m.ci);
			strm.writeArrayObject(m.fileDatas);
			strm.writeObject(m.eswOptions);
			strm.writeArrayObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// The array result is stored exactly as returned, whether null, empty or filled.
				ixdatastreamMethodReturn = myTargetInterface.getEditInfoFromESW(ci, fileDatas, eswOptions);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// All three reference arguments are cleared after the call, leaving only the
				// EditInfo array and any error text set.
				ci = null;
				fileDatas = null;
				eswOptions = null;

			}
		}
	}


	/// <summary>
	/// Carries a findNextWorkflows call with a search id and two int arguments, returning a
	/// FindResult.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFFindNextWorkflows : IxDataStream.Method {
		internal ClientInfo ci;
		internal string searchId;
		/// <summary>
		/// index and maxResults are value types, so the finally block in execute does not clear
		/// them and they keep their values after the call.
		/// </summary>
		internal int index;
		internal int maxResults;
		internal FindResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFFindNextWorkflows();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFFindNextWorkflows[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFFindNextWorkflows m = (IxDataStreamMethodIXServicePortIFFindNextWorkflows)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.searchId = strm.readString();
			// These two ints travel in the order index then maxResults. If only one of read or
			// write swapped them, index 20 with maxResults 10 would arrive as index 10 with
			// maxResults 20, and no cast would catch it.
			m.index = strm.readInt();
			m.maxResults = strm.readInt();
			m.ixdatastreamMethodReturn = (FindResult)strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFFindNextWorkflows m = (IxDataStreamMethodIXServicePortIFFindNextWorkflows)obj;
			strm.writeObject(m.ci);
			strm.writeString(m.searchId);
			strm.writeInt(m.index);
			strm.writeInt(m.maxResults);
			strm.writeObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = myTargetInterface.findNextWorkflows(ci, searchId, index, maxResults);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// Only the reference arguments are nulled; index and maxResults survive.
				ci = null;
				searchId = null;

			}
		}
	}


	/// <summary>
	/// Same field layout as the findNextWorkflows record, with idx and max in place of index and
	/// maxResults and the same FindResult return.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFFindNextReportInfos : IxDataStream.Method {
		internal ClientInfo ci;
		internal string searchId;
		internal int idx;
		internal int max;
		internal FindResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFFindNextReportInfos();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFFindNextReportInfos[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFFindNextReportInfos m = (IxDataStreamMethodIXServicePortIFFindNextReportInfos)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.searchId = strm.readString();
			// Two consecutive ints with no type check between them, so their relative order in
			// read and write is the only thing that keeps idx and max apart.
			m.idx = strm.readInt();
			m.max = strm.readInt();
			m.ixdatastreamMethodReturn = (FindResult)strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFFindNextReportInfos m = (IxDataStreamMethodIXServicePortIFFindNextReportInfos)obj;
			strm.writeObject(m.ci);
			strm.writeString(m.searchId);
			strm.writeInt(m.idx);
			strm.writeInt(m.max);
			strm.writeObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// The cast failure, the call's failure and a null result are all possible
				// outcomes; only the first two set ixdatastreamMethodException.
				ixdatastreamMethodReturn = myTargetInterface.findNextReportInfos(ci, searchId, idx, max);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				ci = null;
				searchId = null;

			}
		}
	}


	/// <summary>
	/// Carries findFirstConfigFiles with a FindConfigFileInfo, an int max and a ConfigFileZ,
	/// returning a FindResult.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFFindFirstConfigFiles : IxDataStream.Method {
		internal ClientInfo ci;
		internal FindConfigFileInfo findInfo;
		internal int max;
		internal ConfigFileZ configFileZ;
		internal FindResult ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFFindFirstConfigFiles();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFFindFirstConfigFiles[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFFindFirstConfigFiles m = (IxDataStreamMethodIXServicePortIFFindFirstConfigFiles)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.findInfo = (FindConfigFileInfo)strm.readObject();
			// max is an int read between two objects, so the stream must hold the findInfo object,
			// then the int, then configFileZ, in that sequence.
			m.max = strm.readInt();
			m.configFileZ = (ConfigFileZ)strm.readObject();
			m.ixdatastreamMethodReturn = (FindResult)strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFFindFirstConfigFiles m = (IxDataStreamMethodIXServicePortIFFindFirstConfigFiles)obj;
			strm.writeObject(m.ci);
			strm.writeObject(m.findInfo);
			strm.writeInt(m.max);
			strm.writeObject(m.configFileZ);
			strm.writeObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = myTargetInterface.findFirstConfigFiles(ci, findInfo, max, configFileZ);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// findInfo and configFileZ are cleared along with ci, while max, being an int,
				// keeps its value.
				ci = null;
				findInfo = null;
				configFileZ = null;

			}
		}
	}


	/// <summary>
	/// A call with no return value: after its four arguments the record has only the exception
	/// field, so read and write carry no return slot at all.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFDeleteWorkFlow : IxDataStream.Method {
		internal ClientInfo ci;
		internal string flowId;
		internal WFTypeZ typeZ;
		internal LockZ unlockZ;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFDeleteWorkFlow();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFDeleteWorkFlow[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFDeleteWorkFlow m = (IxDataStreamMethodIXServicePortIFDeleteWorkFlow)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.flowId = strm.readString();
			m.typeZ = (WFTypeZ)strm.readObject();
			m.unlockZ = (LockZ)strm.readObject();
			// Because no result is read, the exception string directly follows unlockZ in the
			// stream.
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFDeleteWorkFlow m = (IxDataStreamMethodIXServicePortIFDeleteWorkFlow)obj;
			strm.writeObject(m.ci);
			strm.writeString(m.flowId);
			strm.writeObject(m.typeZ);
			strm.writeObject(m.unlockZ);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// Nothing is captured from a successful call; success shows only as
				// ixdatastreamMethodException keeping its prior value.
				myTargetInterface.deleteWorkFlow(ci, flowId, typeZ, unlockZ);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// Every argument here is a reference, so all four are cleared.
				ci = null;
				flowId = null;
				typeZ = null;
				unlockZ = null;

			}
		}
	}


	/// <summary>
	/// Another call with no result: a SubsInfo array and a LockZ go in, and only error text can
	/// come out.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFDeleteSubs : IxDataStream.Method {
		internal ClientInfo ci;
		internal SubsInfo[] deps;
		internal LockZ unlockZ;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFDeleteSubs();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFDeleteSubs[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFDeleteSubs m = (IxDataStreamMethodIXServicePortIFDeleteSubs)obj;
			m.ci = (ClientInfo)strm.readObject();
			// The SubsInfo array uses the array calls while unlockZ uses the single-object calls,
			// matched the same way in write.
			m.deps = (SubsInfo[])strm.readArrayObject();
			m.unlockZ = (LockZ)strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFDeleteSubs m = (IxDataStreamMethodIXServicePortIFDeleteSubs)obj;
			strm.writeObject(m.ci);
			strm.writeArrayObject(m.deps);
			strm.writeObject(m.unlockZ);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// Completes silently on success; a thrown exception is turned into text and not
				// rethrown.
				myTargetInterface.deleteSubs(ci, deps, unlockZ);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				ci = null;
				deps = null;
				unlockZ = null;

			}
		}
	}


	/// <summary>
	/// Carries the eleven-argument collectWorkFlowNodes call, mixing objects, strings, an int, a
	/// string array and two bools, and returning a WFCollectNode array.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes : IxDataStream.Method {
		internal ClientInfo ci;
		internal string flowName;
		internal WFTypeZ wfTypeZ;
		internal string nodeName;
		internal int nodeType;
		internal string objId;
		/// <summary>
		/// enterDateIso and exitDateIso are plain strings; nothing here parses or checks their
		/// format, so they reach the callee exactly as read.
		/// </summary>
		internal string enterDateIso;
		internal string exitDateIso;
		internal string[] userIds;
		internal bool onlyActive;
		internal bool onlyStartNodes;
		internal WFCollectNode[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes m = (IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.flowName = strm.readString();
			m.wfTypeZ = (WFTypeZ)strm.readObject();
			m.nodeName = strm.readString();
			m.nodeType = strm.readInt();
			m.objId = strm.readString();
			m.enterDateIso = strm.readString();
			m.exitDateIso = strm.readString();
			// Each field uses the stream call for its own type, readArrayString for userIds and
			// readBoolean for the flags. The thirteen reads here must be repeated in the same
			// order by the thirteen writes below.
			m.userIds = strm.readArrayString();
			m.onlyActive = strm.readBoolean();
			m.onlyStartNodes = strm.readBoolean();
			m.ixdatastreamMethodReturn = (WFCollectNode[])strm.readArrayObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes m = (IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes)obj;
			strm.writeObject(m.ci);
			strm.writeString(m.flowName);
			strm.writeObject(m.wfTypeZ);
			strm.writeString(m.nodeName);
			strm.writeInt(m.nodeType);
			strm.writeString(m.objId);
			strm.writeString(m.enterDateIso);
			strm.writeString(m.exitDateIso);
			strm.writeArrayString(m.userIds);
			strm.writeBoolean(m.onlyActive);
			strm.writeBoolean(m.onlyStartNodes);
			strm.writeArrayObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// Arguments are passed in field order, so this argument list, read and write all
				// have to agree on the position of each value.
				ixdatastreamMethodReturn = myTargetInterface.collectWorkFlowNodes(ci, flowName, wfTypeZ, nodeName, nodeType, objId, enterDateIso, exitDateIso, userIds, onlyActive, onlyStartNodes);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// Eight reference fields are cleared; nodeType, onlyActive and onlyStartNodes are
				// value types and keep their values.
				ci = null;
				flowName = null;
				wfTypeZ = null;
				nodeName = null;
				objId = null;
				enterDateIso = null;
				exitDateIso = null;
				userIds = null;

			}
		}
	}


	/// <summary>
	/// The smallest record in the file: only the ClientInfo goes in and a JobState comes back.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCleanupState : IxDataStream.Method {
		internal ClientInfo ci;
		internal JobState ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCleanupState();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCleanupState[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCleanupState m = (IxDataStreamMethodIXServicePortIFCleanupState)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.ixdatastreamMethodReturn = (JobState)strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCleanupState m = (IxDataStreamMethodIXServicePortIFCleanupState)obj;
			strm.writeObject(m.ci);
			strm.writeObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// A null JobState from the callee is stored as is and cannot be told apart from an
				// unset field.
				ixdatastreamMethodReturn = myTargetInterface.cleanupState(ci);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				ci = null;

			}
		}
	}


	/// <summary>
	/// Carries cleanupStart, which takes DeleteOptions and returns a bool.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCleanupStart : IxDataStream.Method {
		internal ClientInfo ci;
		internal DeleteOptions deleteOptions;
		/// <summary>
		/// As a bool this defaults to false, so when cleanupStart throws the field still reads
		/// false, and only ixdatastreamMethodException tells a failure from a genuine false result.
		/// </summary>
		internal bool ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCleanupStart();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCleanupStart[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCleanupStart m = (IxDataStreamMethodIXServicePortIFCleanupStart)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.deleteOptions = (DeleteOptions)strm.readObject();
			// The bool result goes through readBoolean rather than readObject, and write uses
			// writeBoolean at the same position.
			m.ixdatastreamMethodReturn = strm.readBoolean();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCleanupStart m = (IxDataStreamMethodIXServicePortIFCleanupStart)obj;
			strm.writeObject(m.ci);
			strm.writeObject(m.deleteOptions);
			strm.writeBoolean(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = myTargetInterface.cleanupStart(ci, deleteOptions);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				ci = null;
				deleteOptions = null;

			}
		}
	}


	/// <summary>
	/// Carries checkoutSord with an object id string, an EditInfoZ and a LockZ, returning one
	/// EditInfo.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckoutSord : IxDataStream.Method {
		internal ClientInfo ci;
		internal string objId;
		internal EditInfoZ editInfoZ;
		internal LockZ lockZ;
		internal EditInfo ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckoutSord();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckoutSord[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutSord m = (IxDataStreamMethodIXServicePortIFCheckoutSord)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.objId = strm.readString();
			m.editInfoZ = (EditInfoZ)strm.readObject();
			m.lockZ = (LockZ)strm.readObject();
			m.ixdatastreamMethodReturn = (EditInfo)strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutSord m = (IxDataStreamMethodIXServicePortIFCheckoutSord)obj;
			strm.writeObject(m.ci);
			strm.writeString(m.objId);
			strm.writeObject(m.editInfoZ);
			strm.writeObject(m.lockZ);
			strm.writeObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// On success the EditInfo is kept, and on failure the field stays as it was before
				// execute.
				ixdatastreamMethodReturn = myTargetInterface.checkoutSord(ci, objId, editInfoZ, lockZ);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// The id string and both option objects are released after the call.
				ci = null;
				objId = null;
				editInfoZ = null;
				lockZ = null;

			}
		}
	}


	/// <summary>
	/// A call with no return value that takes a UserProfile and a LockZ, so success or failure
	/// shows only in the exception field.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckinUserProfile : IxDataStream.Method {
		internal ClientInfo ci;
		internal UserProfile userProfile;
		internal LockZ unlockZ;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckinUserProfile();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckinUserProfile[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckinUserProfile m = (IxDataStreamMethodIXServicePortIFCheckinUserProfile)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.userProfile = (UserProfile)strm.readObject();
			m.unlockZ = (LockZ)strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckinUserProfile m = (IxDataStreamMethodIXServicePortIFCheckinUserProfile)obj;
			strm.writeObject(m.ci);
			strm.writeObject(m.userProfile);
			strm.writeObject(m.unlockZ);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// The call's effects happen entirely in the callee; nothing from it is stored
				// here.
				myTargetInterface.checkinUserProfile(ci, userProfile, unlockZ);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				ci = null;
				userProfile = null;
				unlockZ = null;

			}
		}
	}


	/// <summary>
	/// Carries checkinReminder, which takes a Reminder, receiver id strings, a bool and a LockZ,
	/// and returns an int array.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckinReminder : IxDataStream.Method {
		internal ClientInfo ci;
		internal Reminder remi;
		internal string[] receiverIds;
		/// <summary>
		/// A value type, so the finally block in execute leaves it set after the call.
		/// </summary>
		internal bool expandGroups;
		internal LockZ unlockZ;
		internal int[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckinReminder();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckinReminder[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckinReminder m = (IxDataStreamMethodIXServicePortIFCheckinReminder)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.remi = (Reminder)strm.readObject();
			m.receiverIds = strm.readArrayString();
			m.expandGroups = strm.readBoolean();
			m.unlockZ = (LockZ)strm.readObject();
			// The int array result uses readArrayInt and writeArrayInt rather than the
			// object-array calls used for the other array results in this file.
			m.ixdatastreamMethodReturn = strm.readArrayInt();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckinReminder m = (IxDataStreamMethodIXServicePortIFCheckinReminder)obj;
			strm.writeObject(m.ci);
			strm.writeObject(m.remi);
			strm.writeArrayString(m.receiverIds);
			strm.writeBoolean(m.expandGroups);
			strm.writeObject(m.unlockZ);
			strm.writeArrayInt(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				ixdatastreamMethodReturn = myTargetInterface.checkinReminder(ci, remi, receiverIds, expandGroups, unlockZ);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// remi, receiverIds and unlockZ are cleared along with ci; expandGroups remains.
				ci = null;
				remi = null;
				receiverIds = null;
				unlockZ = null;

			}
		}
	}


	/// <summary>
	/// Carries checkinDocsBegin: a Document array goes in and a Document array comes out.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckinDocsBegin : IxDataStream.Method {
		internal ClientInfo ci;
		internal Document[] documents;
		internal Document[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckinDocsBegin();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckinDocsBegin[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckinDocsBegin m = (IxDataStreamMethodIXServicePortIFCheckinDocsBegin)obj;
			m.ci = (ClientInfo)strm.readObject();
			// Both arrays go through readArrayObject, the argument first and the result second, so
			// swapping them in only one method would hand the callee's output back in as input.
			m.documents = (Document[])strm.readArrayObject();
			m.ixdatastreamMethodReturn = (Document[])strm.readArrayObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckinDocsBegin m = (IxDataStreamMethodIXServicePortIFCheckinDocsBegin)obj;
			strm.writeObject(m.ci);
			strm.writeArrayObject(m.documents);
			strm.writeArrayObject(m.ixdatastreamMethodReturn);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// The returned array replaces nothing in documents; the two fields stay separate
				// until finally clears the argument.
				ixdatastreamMethodReturn = myTargetInterface.checkinDocsBegin(ci, documents);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				ci = null;
				documents = null;

			}
		}
	}


	/// <summary>
	/// A call with no result that takes a CryptInfo array and a LockZ; only error text can come
	/// back.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckinCryptInfos : IxDataStream.Method {
		internal ClientInfo ci;
		internal CryptInfo[] cryptInfos;
		internal LockZ unlockZ;
		internal string ixdatastreamMethodException;
		override public Object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckinCryptInfos();
		}

		override public Object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckinCryptInfos[size];
		}

		override public void read(IxDataStream.Input strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckinCryptInfos m = (IxDataStreamMethodIXServicePortIFCheckinCryptInfos)obj;
			m.ci = (ClientInfo)strm.readObject();
			m.cryptInfos = (CryptInfo[])strm.readArrayObject();
			m.unlockZ = (LockZ)strm.readObject();
			m.ixdatastreamMethodException = strm.readString();
		}

		override public void write(IxDataStream.Output strm, Object obj) {
			IxDataStreamMethodIXServicePortIFCheckinCryptInfos m = (IxDataStreamMethodIXServicePortIFCheckinCryptInfos)obj;
			strm.writeObject(m.ci);
			strm.writeArrayObject(m.cryptInfos);
			strm.writeObject(m.unlockZ);
			strm.writeString(m.ixdatastreamMethodException);
		}

		override public string getInterfaceName() {
			return "IXServicePortIF";
		}

		override public void execute(Object targetInterface) {
			try {
				IXServicePortIF myTargetInterface = (IXServicePortIF)targetInterface;
				// The cast and the call share one try, so either failure lands in
				// ixdatastreamMethodException.
				myTargetInterface.checkinCryptInfos(ci, cryptInfos, unlockZ);
			} catch (System.Exception ixdatastreamInvocationException) {
				ixdatastreamMethodException = ixdatastreamInvocationException.ToString();
			} finally {
				// All three arguments are references and are cleared, leaving only the exception
				// text set on this record.
				ci = null;
				cryptInfos = null;
				unlockZ = null;

			}
		}
	}

}

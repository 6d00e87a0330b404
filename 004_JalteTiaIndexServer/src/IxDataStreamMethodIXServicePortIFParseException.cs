/*
 * Each class here packs one call to an IXServicePortIF method into an object that an IxDataStream
 * can carry. Its fields hold the call's arguments, then the return value if the method has one,
 * then the text of a caught exception. read and write move these fields in one fixed order, and
 * createObject and createArray give the stream new instances and arrays to fill. execute casts the
 * target to IXServicePortIF, makes the call, stores the result or the exception text, and in
 * finally nulls the argument fields listed there, so a write after execute sends those fields as
 * null.
 */
using System;
using JalteTia;
namespace JalteTia.IndexServer
{
	/// <summary>
	/// The fields after ci follow the parameter order of parseException. ixdatastreamMethodReturn
	/// holds its result, and ixdatastreamMethodException holds the text of any exception it threw;
	/// execute leaves that text untouched when the call succeeds.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFParseException:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string exceptionString;
		internal JalteTia.IndexServer.IXExceptionData ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		/// <summary>
		/// Returns an empty instance for read to fill. read takes its target as a parameter and
		/// never uses this, so any instance of the class can fill another.
		/// </summary>
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFParseException();
		} // createObject
		/// <summary>
		/// Returns an array of size null slots, none of them filled; a negative size makes the
		/// array creation throw.
		/// </summary>
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFParseException[size];
		} // createArray
		/// <summary>
		/// Fields are read in exactly the order write emits them: client info, exception string
		/// argument, return object, exception text. Changing one side without the other shifts
		/// every later field. A stream object that is not a ClientInfo or IXExceptionData makes the
		/// cast throw InvalidCastException, while a null passes through the cast unchanged.
		/// </summary>
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFParseException o=(IxDataStreamMethodIXServicePortIFParseException) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			o.exceptionString=strm.readString();
			o.ixdatastreamMethodReturn=(JalteTia.IndexServer.IXExceptionData)strm.readObject();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		/// <summary>
		/// Mirrors read field for field. obj must be an instance of this class, or the cast throws
		/// before anything is written.
		/// </summary>
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFParseException o=(IxDataStreamMethodIXServicePortIFParseException) obj;
			strm.writeObject(o.ci);
			strm.writeString(o.exceptionString);
			strm.writeObject(o.ixdatastreamMethodReturn);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		/// <summary>
		/// The returned name must match the interface that execute casts the target to,
		/// IXServicePortIF.
		/// </summary>
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		/// <summary>
		/// The cast sits inside the try, so a target of the wrong type ends up as
		/// InvalidCastException text in ixdatastreamMethodException instead of escaping. A null
		/// target casts to null, and the call then fails with a NullReferenceException that is
		/// caught the same way.
		/// </summary>
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn=vtargetInterface.parseException(ci,exceptionString);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				ci=null;
				exceptionString=null;
			}
		} // execute
	} // class
	/// <summary>
	/// Carries the arguments of endEditWorkFlowNode, which returns nothing, so apart from the
	/// arguments only the exception text can come back.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal int nFlowId;
		internal int nNodeId;
		internal bool bTerminate;
		internal bool bCancel;
		internal string sName;
		internal string sComment;
		internal int[] arrEnterNodesIds;
		internal string ixdatastreamMethodException;
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode();
		} // createObject
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode[size];
		} // createArray
		/// <summary>
		/// Nine fields in order: client info, two ints, two booleans, two strings, an int array and
		/// the exception text. write must keep the same sequence or every later field is misread.
		/// </summary>
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode o=(IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			o.nFlowId=strm.readInt();
			o.nNodeId=strm.readInt();
			o.bTerminate=strm.readBoolean();
			o.bCancel=strm.readBoolean();
			o.sName=strm.readString();
			o.sComment=strm.readString();
			o.arrEnterNodesIds=strm.readArrayInt();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode o=(IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode) obj;
			strm.writeObject(o.ci);
			strm.writeInt(o.nFlowId);
			strm.writeInt(o.nNodeId);
			strm.writeBoolean(o.bTerminate);
			strm.writeBoolean(o.bCancel);
			strm.writeString(o.sName);
			strm.writeString(o.sComment);
			strm.writeArrayInt(o.arrEnterNodesIds);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		/// <summary>
		/// With no return field, a failure shows only as a changed ixdatastreamMethodException.
		/// Because success leaves that field as it was, it signals a failure only if it was null
		/// before execute ran.
		/// </summary>
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				vtargetInterface.endEditWorkFlowNode(ci,nFlowId,nNodeId,bTerminate,bCancel,sName,sComment,arrEnterNodesIds);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				ci=null;
				sName=null;
				sComment=null;
			}
		} // execute
	} // class
	/// <summary>
	/// Wraps encryptStringRsa. encryptNotDecrypt is passed through to the service as the direction
	/// flag, and the string result lands in ixdatastreamMethodReturn.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFEncryptStringRsa:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string key;
		internal string data;
		internal bool encryptNotDecrypt;
		internal string ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFEncryptStringRsa();
		} // createObject
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFEncryptStringRsa[size];
		} // createArray
		/// <summary>
		/// The return string is read between the boolean and the exception text, in the same slot
		/// write uses for it.
		/// </summary>
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFEncryptStringRsa o=(IxDataStreamMethodIXServicePortIFEncryptStringRsa) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			o.key=strm.readString();
			o.data=strm.readString();
			o.encryptNotDecrypt=strm.readBoolean();
			o.ixdatastreamMethodReturn=strm.readString();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFEncryptStringRsa o=(IxDataStreamMethodIXServicePortIFEncryptStringRsa) obj;
			strm.writeObject(o.ci);
			strm.writeString(o.key);
			strm.writeString(o.data);
			strm.writeBoolean(o.encryptNotDecrypt);
			strm.writeString(o.ixdatastreamMethodReturn);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn=vtargetInterface.encryptStringRsa(ci,key,data,encryptNotDecrypt);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				ci=null;
				key=null;
				data=null;
			}
		} // execute
	} // class
	/// <summary>
	/// Wraps createWFNode with two int arguments and keeps the returned WFNode in
	/// ixdatastreamMethodReturn.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCreateWFNode:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal int nodeId;
		internal int nodeTypeC;
		internal JalteTia.IndexServer.WFNode ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFCreateWFNode();
		} // createObject
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCreateWFNode[size];
		} // createArray
		/// <summary>
		/// The int fields are read with readInt, so their positions must match the writeInt calls
		/// in write one for one.
		/// </summary>
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFCreateWFNode o=(IxDataStreamMethodIXServicePortIFCreateWFNode) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			o.nodeId=strm.readInt();
			o.nodeTypeC=strm.readInt();
			o.ixdatastreamMethodReturn=(JalteTia.IndexServer.WFNode)strm.readObject();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFCreateWFNode o=(IxDataStreamMethodIXServicePortIFCreateWFNode) obj;
			strm.writeObject(o.ci);
			strm.writeInt(o.nodeId);
			strm.writeInt(o.nodeTypeC);
			strm.writeObject(o.ixdatastreamMethodReturn);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn=vtargetInterface.createWFNode(ci,nodeId,nodeTypeC);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				ci=null;
			}
		} // execute
	} // class
	/// <summary>
	/// Wraps createNote2, passing the object id, the note type and the template id, and keeps the
	/// returned Note.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCreateNote2:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string objId;
		internal int noteType;
		internal string templId;
		internal JalteTia.IndexServer.Note ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFCreateNote2();
		} // createObject
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCreateNote2[size];
		} // createArray
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFCreateNote2 o=(IxDataStreamMethodIXServicePortIFCreateNote2) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			o.objId=strm.readString();
			o.noteType=strm.readInt();
			o.templId=strm.readString();
			o.ixdatastreamMethodReturn=(JalteTia.IndexServer.Note)strm.readObject();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFCreateNote2 o=(IxDataStreamMethodIXServicePortIFCreateNote2) obj;
			strm.writeObject(o.ci);
			strm.writeString(o.objId);
			strm.writeInt(o.noteType);
			strm.writeString(o.templId);
			strm.writeObject(o.ixdatastreamMethodReturn);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn=vtargetInterface.createNote2(ci,objId,noteType,templId);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				ci=null;
				objId=null;
				templId=null;
			}
		} // execute
	} // class
	/// <summary>
	/// Wraps createEventBusListener. Its long result is a value type, so after a failed call
	/// ixdatastreamMethodReturn still holds 0 or whatever read or an earlier call put there.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCreateEventBusListener:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal long subsId;
		internal JalteTia.IndexServer.EventListener eventListener;
		internal long ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFCreateEventBusListener();
		} // createObject
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCreateEventBusListener[size];
		} // createArray
		/// <summary>
		/// subsId and the return value go through readLong, matching the writeLong calls in write
		/// position for position.
		/// </summary>
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFCreateEventBusListener o=(IxDataStreamMethodIXServicePortIFCreateEventBusListener) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			o.subsId=strm.readLong();
			o.eventListener=(JalteTia.IndexServer.EventListener)strm.readObject();
			o.ixdatastreamMethodReturn=strm.readLong();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFCreateEventBusListener o=(IxDataStreamMethodIXServicePortIFCreateEventBusListener) obj;
			strm.writeObject(o.ci);
			strm.writeLong(o.subsId);
			strm.writeObject(o.eventListener);
			strm.writeLong(o.ixdatastreamMethodReturn);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn=vtargetInterface.createEventBusListener(ci,subsId,eventListener);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				// eventListener is cleared with ci; subsId stays.
				ci=null;
				eventListener=null;
			}
		} // execute
	} // class
	/// <summary>
	/// Wraps checkoutSordTypes. An int array of ids, a SordTypeZ and a LockZ go in, and an array of
	/// SordType comes back.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckoutSordTypes:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal int[] sordTypeIds;
		internal JalteTia.IndexServer.SordTypeZ sordTypeZ;
		internal JalteTia.IndexServer.LockZ lockZ;
		internal JalteTia.IndexServer.SordType[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckoutSordTypes();
		} // createObject
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckoutSordTypes[size];
		} // createArray
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutSordTypes o=(IxDataStreamMethodIXServicePortIFCheckoutSordTypes) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			o.sordTypeIds=strm.readArrayInt();
			o.sordTypeZ=(JalteTia.IndexServer.SordTypeZ)strm.readObject();
			o.lockZ=(JalteTia.IndexServer.LockZ)strm.readObject();
			// The explicit array cast succeeds only if the object returned by readArrayObject is,
			// at runtime, an array whose elements are SordType or derived from it. A null passes
			// the cast.
			o.ixdatastreamMethodReturn=(JalteTia.IndexServer.SordType[])strm.readArrayObject();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutSordTypes o=(IxDataStreamMethodIXServicePortIFCheckoutSordTypes) obj;
			strm.writeObject(o.ci);
			strm.writeArrayInt(o.sordTypeIds);
			strm.writeObject(o.sordTypeZ);
			strm.writeObject(o.lockZ);
			strm.writeArrayObject(o.ixdatastreamMethodReturn);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn=vtargetInterface.checkoutSordTypes(ci,sordTypeIds,sordTypeZ,lockZ);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				ci=null;
				sordTypeZ=null;
				lockZ=null;
			}
		} // execute
	} // class
	/// <summary>
	/// Wraps checkoutKeywords. A string array of ids, a KeywordZ, the int max and a LockZ go in,
	/// and a Keyword array comes back.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckoutKeywords:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string[] kwids;
		internal JalteTia.IndexServer.KeywordZ keywordZ;
		internal int max;
		internal JalteTia.IndexServer.LockZ lockZ;
		internal JalteTia.IndexServer.Keyword[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckoutKeywords();
		} // createObject
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckoutKeywords[size];
		} // createArray
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutKeywords o=(IxDataStreamMethodIXServicePortIFCheckoutKeywords) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			// kwids is a string array read through readArrayString, unlike the int arrays in the
			// other classes; write pairs it with writeArrayString.
			o.kwids=strm.readArrayString();
			o.keywordZ=(JalteTia.IndexServer.KeywordZ)strm.readObject();
			o.max=strm.readInt();
			o.lockZ=(JalteTia.IndexServer.LockZ)strm.readObject();
			o.ixdatastreamMethodReturn=(JalteTia.IndexServer.Keyword[])strm.readArrayObject();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFCheckoutKeywords o=(IxDataStreamMethodIXServicePortIFCheckoutKeywords) obj;
			strm.writeObject(o.ci);
			strm.writeArrayString(o.kwids);
			strm.writeObject(o.keywordZ);
			strm.writeInt(o.max);
			strm.writeObject(o.lockZ);
			strm.writeArrayObject(o.ixdatastreamMethodReturn);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn=vtargetInterface.checkoutKeywords(ci,kwids,keywordZ,max,lockZ);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				ci=null;
				kwids=null;
				keywordZ=null;
				lockZ=null;
			}
		} // execute
	} // class
	/// <summary>
	/// Wraps checkinSordPath. A parent id, an array of Sord and a SordZ go in, and an int array
	/// comes back.
	/// </summary>
	internal class IxDataStreamMethodIXServicePortIFCheckinSordPath:IxDataStream.Method {
		internal JalteTia.IndexServer.ClientInfo ci;
		internal string parentId;
		internal JalteTia.IndexServer.Sord[] sords;
		internal JalteTia.IndexServer.SordZ sordZ;
		internal int[] ixdatastreamMethodReturn;
		internal string ixdatastreamMethodException;
		public override object createObject() {
			return new IxDataStreamMethodIXServicePortIFCheckinSordPath();
		} // createObject
		public override object createArray(int size) {
			return new IxDataStreamMethodIXServicePortIFCheckinSordPath[size];
		} // createArray
		public override void read(IxDataStream.Input strm, object obj) {
			IxDataStreamMethodIXServicePortIFCheckinSordPath o=(IxDataStreamMethodIXServicePortIFCheckinSordPath) obj;
			o.ci=(JalteTia.IndexServer.ClientInfo)strm.readObject();
			o.parentId=strm.readString();
			// sords is cast from the result of readArrayObject, so that object must be a Sord
			// array at runtime or null; anything else throws InvalidCastException during read.
			o.sords=(JalteTia.IndexServer.Sord[])strm.readArrayObject();
			o.sordZ=(JalteTia.IndexServer.SordZ)strm.readObject();
			o.ixdatastreamMethodReturn=strm.readArrayInt();
			o.ixdatastreamMethodException=strm.readString();
		} // read
		public override void write(IxDataStream.Output strm, object obj) {
			IxDataStreamMethodIXServicePortIFCheckinSordPath o=(IxDataStreamMethodIXServicePortIFCheckinSordPath) obj;
			strm.writeObject(o.ci);
			strm.writeString(o.parentId);
			strm.writeArrayObject(o.sords);
			strm.writeObject(o.sordZ);
			strm.writeArrayInt(o.ixdatastreamMethodReturn);
			strm.writeString(o.ixdatastreamMethodException);
		} // write
		public override string getInterfaceName() {
			return "IXServicePortIF";
		} // getInterfaceName
		public override void execute(object targetInterface) {
			try {
				IXServicePortIF vtargetInterface=(IXServicePortIF) targetInterface;
				ixdatastreamMethodReturn=vtargetInterface.checkinSordPath(ci,parentId,sords,sordZ);
			} catch (Exception e) {
				ixdatastreamMethodException=e.ToString();
			} finally {
				ci=null;
				parentId=null;
				sords=null;
				sordZ=null;
			}
		} // execute
	} // class
} // ns JalteTia.IndexServer

/*
 * Turns an unlinkSords call on an IXServicePortIF target into a serializable record. ci, the
 * fromId string, the toIds string array and linkZ are the arguments. The call returns nothing, so
 * ixdatastreamMethodException is the only outcome carried back. read and write move the five
 * fields in the same order, and execute makes the call on this instance and then clears all four
 * arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFUnlinkSords:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal string fromId;
    internal string[] toIds;
    internal JalteTia.IndexServer.LinkSordZ linkZ;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFUnlinkSords"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFUnlinkSords();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFUnlinkSords"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFUnlinkSords[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// fromId is read as a single string and toIds as a string array. The sequence ci, fromId,
	// toIds, linkZ, exception must match write.
	IxDataStreamMethodIXServicePortIFUnlinkSords tobj=(IxDataStreamMethodIXServicePortIFUnlinkSords) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.fromId = strm.readString();
	tobj.toIds = strm.readArrayString();
	tobj.linkZ = (JalteTia.IndexServer.LinkSordZ) strm.readObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFUnlinkSords tobj=(IxDataStreamMethodIXServicePortIFUnlinkSords) obj;
	strm.writeObject(tobj.ci);
	strm.writeString(tobj.fromId);
	strm.writeArrayString(tobj.toIds);
	strm.writeObject(tobj.linkZ);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	try{
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    // Any exception from the cast or the call is caught below and stored as text, so execute
	    // always returns to its caller.
	    tintf.unlinkSords(ci, fromId, toIds, linkZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // With every argument cleared, a later write carries only the exception field's content.
	    ci = null;
	    fromId = null;
	    toIds = null;
	    linkZ = null;
	}
    }

}

}

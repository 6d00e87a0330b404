/*
 * Packs a checkinKeywordList call for an IXServicePortIF target into a record for the data stream.
 * ci, kwList and unlockZ are the arguments. The call returns nothing, so
 * ixdatastreamMethodException is the only result field. read and write handle the four fields in
 * the same fixed order, and execute makes the call on this instance and clears the arguments
 * afterwards.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCheckinKeywordList:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal JalteTia.IndexServer.KeywordList kwList;
    internal JalteTia.IndexServer.LockZ unlockZ;
    /// <summary>
    /// Only execute's catch assigns this, from the caught exception's ToString text. A call that
    /// succeeds leaves whatever value read gave it, or null on a fresh instance.
    /// </summary>
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinKeywordList"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFCheckinKeywordList();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinKeywordList"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFCheckinKeywordList[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// The read order must mirror write: ci, kwList, unlockZ, then the exception string.
	IxDataStreamMethodIXServicePortIFCheckinKeywordList tobj=(IxDataStreamMethodIXServicePortIFCheckinKeywordList) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.kwList = (JalteTia.IndexServer.KeywordList) strm.readObject();
	tobj.unlockZ = (JalteTia.IndexServer.LockZ) strm.readObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFCheckinKeywordList tobj=(IxDataStreamMethodIXServicePortIFCheckinKeywordList) obj;
	strm.writeObject(tobj.ci);
	strm.writeObject(tobj.kwList);
	strm.writeObject(tobj.unlockZ);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	try{
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    // Because the call is void, a successful run changes no field here until the finally block
	    // clears the arguments.
	    tintf.checkinKeywordList(ci, kwList, unlockZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    ci = null;
	    kwList = null;
	    unlockZ = null;
	}
    }

}

}

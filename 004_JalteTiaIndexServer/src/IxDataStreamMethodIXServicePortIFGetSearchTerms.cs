/*
 * Packs a getSearchTerms call on an IXServicePortIF target into a record for the data stream. ci,
 * findInfo and the int termType are the arguments. ixdatastreamMethodReturn holds the string array
 * the call returns, and ixdatastreamMethodException holds any failure text. read and write use one
 * field order, and execute runs the call on this instance before clearing the reference arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFGetSearchTerms:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal JalteTia.IndexServer.FindInfo findInfo;
    internal int termType;
    internal string[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFGetSearchTerms"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFGetSearchTerms();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFGetSearchTerms"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFGetSearchTerms[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// termType is read with readInt and the result with readArrayString. The full order ci,
	// findInfo, termType, result, exception must match write.
	IxDataStreamMethodIXServicePortIFGetSearchTerms tobj=(IxDataStreamMethodIXServicePortIFGetSearchTerms) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.findInfo = (JalteTia.IndexServer.FindInfo) strm.readObject();
	tobj.termType = strm.readInt();
	tobj.ixdatastreamMethodReturn = strm.readArrayString();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFGetSearchTerms tobj=(IxDataStreamMethodIXServicePortIFGetSearchTerms) obj;
	strm.writeObject(tobj.ci);
	strm.writeObject(tobj.findInfo);
	strm.writeInt(tobj.termType);
	strm.writeArrayString(tobj.ixdatastreamMethodReturn);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	try{
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    // If the call throws, the string array keeps its prior value, null on a fresh instance,
	    // and the catch sets the exception text.
	    ixdatastreamMethodReturn = tintf.getSearchTerms(ci, findInfo, termType);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // termType is a value field and is not reset, so it keeps the value that was passed.
	    ci = null;
	    findInfo = null;
	}
    }

}

}

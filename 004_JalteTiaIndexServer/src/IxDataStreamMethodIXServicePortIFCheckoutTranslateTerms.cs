/*
 * Holds a checkoutTranslateTerms call on an IXServicePortIF target as a stream record. ci, the
 * termIds string array and lockZ are the arguments. ixdatastreamMethodReturn receives the
 * TranslateTerm array the call returns, and ixdatastreamMethodException receives any exception
 * text. write and read move the five fields in the same order. execute runs the call on this
 * instance, then clears the three arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal string[] termIds;
    internal JalteTia.IndexServer.LockZ lockZ;
    /// <summary>
    /// This is set only if checkoutTranslateTerms returns. Otherwise it keeps its prior value, null
    /// on a fresh instance.
    /// </summary>
    internal JalteTia.IndexServer.TranslateTerm[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// termIds is read as a string array and the result as an object array. The sequence ci,
	// termIds, lockZ, result, exception must match write.
	IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms tobj=(IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.termIds = strm.readArrayString();
	tobj.lockZ = (JalteTia.IndexServer.LockZ) strm.readObject();
	tobj.ixdatastreamMethodReturn = (JalteTia.IndexServer.TranslateTerm[]) strm.readArrayObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms tobj=(IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms) obj;
	strm.writeObject(tobj.ci);
	strm.writeArrayString(tobj.termIds);
	strm.writeObject(tobj.lockZ);
	strm.writeArrayObject(tobj.ixdatastreamMethodReturn);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	try{
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    // A cast failure or a throw from the call lands in the catch below, so the return field is
	    // never assigned in that case.
	    ixdatastreamMethodReturn = tintf.checkoutTranslateTerms(ci, termIds, lockZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // Clearing these leaves only the result and exception fields populated after execute.
	    ci = null;
	    termIds = null;
	    lockZ = null;
	}
    }

}

}

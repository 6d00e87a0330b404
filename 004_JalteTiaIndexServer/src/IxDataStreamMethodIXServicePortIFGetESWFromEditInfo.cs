/*
 * Represents a getESWFromEditInfo call on an IXServicePortIF target as a stream record. ci, the
 * editInfos array and eswOptions are the arguments. ixdatastreamMethodReturn receives the FileData
 * array the call produces, and ixdatastreamMethodException receives the text of any thrown
 * exception. read and write move the five fields in matching order. execute performs the call on
 * this instance and then clears the arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFGetESWFromEditInfo:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal JalteTia.IndexServer.EditInfo[] editInfos;
    internal JalteTia.IndexServer.EditInfoEswOptions eswOptions;
    /// <summary>
    /// This is assigned only when the call returns. On failure it keeps whatever it held before,
    /// null on a fresh instance.
    /// </summary>
    internal JalteTia.IndexServer.FileData[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFGetESWFromEditInfo"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFGetESWFromEditInfo();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFGetESWFromEditInfo"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFGetESWFromEditInfo[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// Both arrays use readArrayObject with a cast to their element array type. The order ci,
	// editInfos, eswOptions, result, exception must equal write's.
	IxDataStreamMethodIXServicePortIFGetESWFromEditInfo tobj=(IxDataStreamMethodIXServicePortIFGetESWFromEditInfo) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.editInfos = (JalteTia.IndexServer.EditInfo[]) strm.readArrayObject();
	tobj.eswOptions = (JalteTia.IndexServer.EditInfoEswOptions) strm.readObject();
	tobj.ixdatastreamMethodReturn = (JalteTia.IndexServer.FileData[]) strm.readArrayObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFGetESWFromEditInfo tobj=(IxDataStreamMethodIXServicePortIFGetESWFromEditInfo) obj;
	strm.writeObject(tobj.ci);
	strm.writeArrayObject(tobj.editInfos);
	strm.writeObject(tobj.eswOptions);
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
	    // The cast to IXServicePortIF is inside the try, so a wrong target type is reported
	    // through the exception field like any call failure.
	    ixdatastreamMethodReturn = tintf.getESWFromEditInfo(ci, editInfos, eswOptions);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // After this, a write sends these arguments as null with the FileData result or the error
	    // text.
	    ci = null;
	    editInfos = null;
	    eswOptions = null;
	}
    }

}

}

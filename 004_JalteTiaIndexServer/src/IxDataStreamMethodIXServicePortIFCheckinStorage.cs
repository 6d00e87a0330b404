/*
 * Represents a checkinStorage call on an IXServicePortIF target as a serializable record. ci,
 * storeInfos and unlockZ are the arguments. ixdatastreamMethodReturn receives the StoreInfo array
 * the call returns, and ixdatastreamMethodException receives the text of any thrown exception.
 * write and read pass the five fields through the stream in one order, and execute fills the
 * result fields on this instance before clearing the arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCheckinStorage:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal JalteTia.IndexServer.StoreInfo[] storeInfos;
    internal JalteTia.IndexServer.LockZ unlockZ;
    /// <summary>
    /// execute sets this only when the call returns normally. If the call throws, the field keeps
    /// its earlier value, which is null on a fresh instance, and the exception text is set instead.
    /// </summary>
    internal JalteTia.IndexServer.StoreInfo[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinStorage"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFCheckinStorage();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinStorage"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFCheckinStorage[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// The order is ci, the storeInfos array, unlockZ, the return array, then the exception string.
	// write must keep the same sequence.
	IxDataStreamMethodIXServicePortIFCheckinStorage tobj=(IxDataStreamMethodIXServicePortIFCheckinStorage) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.storeInfos = (JalteTia.IndexServer.StoreInfo[]) strm.readArrayObject();
	tobj.unlockZ = (JalteTia.IndexServer.LockZ) strm.readObject();
	tobj.ixdatastreamMethodReturn = (JalteTia.IndexServer.StoreInfo[]) strm.readArrayObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFCheckinStorage tobj=(IxDataStreamMethodIXServicePortIFCheckinStorage) obj;
	strm.writeObject(tobj.ci);
	strm.writeArrayObject(tobj.storeInfos);
	strm.writeObject(tobj.unlockZ);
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
	    ixdatastreamMethodReturn = tintf.checkinStorage(ci, storeInfos, unlockZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // A write after execute sends null for these three arguments alongside the result.
	    ci = null;
	    storeInfos = null;
	    unlockZ = null;
	}
    }

}

}

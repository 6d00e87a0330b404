/*
 * Carries one call of checkinConfigFilesBegin on an IXServicePortIF target as a record that can
 * cross the data stream. ci and names are the arguments, ixdatastreamMethodReturn holds the
 * ConfigFile array the call gives back, and ixdatastreamMethodException holds the text of any
 * exception it throws. write and read move all four fields in one fixed order. execute runs the
 * call on this instance and then drops the argument references.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal string[] names;
    internal JalteTia.IndexServer.ConfigFile[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// read fills the object passed in, not this instance. It must take fields in exactly the order
	// write emits them: ci, names, the return array, then the exception string.
	IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin tobj=(IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.names = strm.readArrayString();
	tobj.ixdatastreamMethodReturn = (JalteTia.IndexServer.ConfigFile[]) strm.readArrayObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin tobj=(IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin) obj;
	strm.writeObject(tobj.ci);
	strm.writeArrayString(tobj.names);
	strm.writeArrayObject(tobj.ixdatastreamMethodReturn);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	try{
	    // The cast sits inside the try, so a target that is not an IXServicePortIF ends up as
	    // exception text instead of escaping execute.
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    ixdatastreamMethodReturn = tintf.checkinConfigFilesBegin(ci, names);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // After this, a write sends the result and any exception text while both argument fields
	    // are null.
	    ci = null;
	    names = null;
	}
    }

}

}

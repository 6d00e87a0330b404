/*
 * Carries a deleteConfigFiles call on an IXServicePortIF target through the data stream. ci, the
 * names array and unlockZ are the arguments. The call returns nothing, so
 * ixdatastreamMethodException is the only outcome carried back. read and write use one field
 * order, and execute calls the target on this instance and clears the three arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFDeleteConfigFiles:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal string[] names;
    internal JalteTia.IndexServer.LockZ unlockZ;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFDeleteConfigFiles"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFDeleteConfigFiles();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFDeleteConfigFiles"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFDeleteConfigFiles[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// The read sequence is ci, names as a string array, unlockZ, then the exception string, which
	// is the order write produces.
	IxDataStreamMethodIXServicePortIFDeleteConfigFiles tobj=(IxDataStreamMethodIXServicePortIFDeleteConfigFiles) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.names = strm.readArrayString();
	tobj.unlockZ = (JalteTia.IndexServer.LockZ) strm.readObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFDeleteConfigFiles tobj=(IxDataStreamMethodIXServicePortIFDeleteConfigFiles) obj;
	strm.writeObject(tobj.ci);
	strm.writeArrayString(tobj.names);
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
	    // With a void call, the exception field staying unset is the only sign here that the
	    // deletion call returned normally.
	    tintf.deleteConfigFiles(ci, names, unlockZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // After these assignments, the exception text is the only call data left on the instance.
	    ci = null;
	    names = null;
	    unlockZ = null;
	}
    }

}

}

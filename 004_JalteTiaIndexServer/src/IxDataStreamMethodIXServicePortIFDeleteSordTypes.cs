/*
 * Encodes a deleteSordTypes call on an IXServicePortIF target as a stream record. ci, the
 * sordTypeIds int array and unlockZ are the arguments, and ixdatastreamMethodException returns any
 * failure text, since the call has no result. read and write move the four fields in one order.
 * execute runs the call on this instance.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFDeleteSordTypes:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal int[] sordTypeIds;
    internal JalteTia.IndexServer.LockZ unlockZ;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFDeleteSordTypes"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFDeleteSordTypes();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFDeleteSordTypes"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFDeleteSordTypes[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// sordTypeIds goes through readArrayInt, matching writeArrayInt in write. Its position between
	// ci and unlockZ must stay the same in both methods.
	IxDataStreamMethodIXServicePortIFDeleteSordTypes tobj=(IxDataStreamMethodIXServicePortIFDeleteSordTypes) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.sordTypeIds = strm.readArrayInt();
	tobj.unlockZ = (JalteTia.IndexServer.LockZ) strm.readObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFDeleteSordTypes tobj=(IxDataStreamMethodIXServicePortIFDeleteSordTypes) obj;
	strm.writeObject(tobj.ci);
	strm.writeArrayInt(tobj.sordTypeIds);
	strm.writeObject(tobj.unlockZ);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	// A cast error or a throw from deleteSordTypes is caught and kept as text, so execute returns
	// normally either way.
	try{
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    tintf.deleteSordTypes(ci, sordTypeIds, unlockZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // Only ci and unlockZ are reset here. sordTypeIds still holds its array after execute.
	    ci = null;
	    unlockZ = null;
	}
    }

}

}

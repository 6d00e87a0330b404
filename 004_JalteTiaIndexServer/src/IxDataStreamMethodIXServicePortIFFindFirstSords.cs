/*
 * Stores a findFirstSords call on an IXServicePortIF target as a serializable record. ci,
 * findInfo, the int max and sordZ are the arguments. ixdatastreamMethodReturn receives the
 * FindResult, and ixdatastreamMethodException receives any failure text. read and write pass the
 * six fields in one order. execute runs the search on this instance and then clears the reference
 * arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFFindFirstSords:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal JalteTia.IndexServer.FindInfo findInfo;
    /// <summary>
    /// This is an int, so it is read and written with readInt and writeInt. execute passes it to
    /// findFirstSords unchanged.
    /// </summary>
    internal int max;
    internal JalteTia.IndexServer.SordZ sordZ;
    internal JalteTia.IndexServer.FindResult ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFFindFirstSords"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFFindFirstSords();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFFindFirstSords"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFFindFirstSords[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// The order is ci, findInfo, max, sordZ, the FindResult, then the exception string, and write
	// must match it field for field.
	IxDataStreamMethodIXServicePortIFFindFirstSords tobj=(IxDataStreamMethodIXServicePortIFFindFirstSords) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.findInfo = (JalteTia.IndexServer.FindInfo) strm.readObject();
	tobj.max = strm.readInt();
	tobj.sordZ = (JalteTia.IndexServer.SordZ) strm.readObject();
	tobj.ixdatastreamMethodReturn = (JalteTia.IndexServer.FindResult) strm.readObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFFindFirstSords tobj=(IxDataStreamMethodIXServicePortIFFindFirstSords) obj;
	strm.writeObject(tobj.ci);
	strm.writeObject(tobj.findInfo);
	strm.writeInt(tobj.max);
	strm.writeObject(tobj.sordZ);
	strm.writeObject(tobj.ixdatastreamMethodReturn);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	try{
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    // If the call throws, the FindResult field keeps its prior value, null on a fresh
	    // instance, and only the exception text is set.
	    ixdatastreamMethodReturn = tintf.findFirstSords(ci, findInfo, max, sordZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // max is a value field and is not reset, so it still holds the count that was passed after
	    // execute.
	    ci = null;
	    findInfo = null;
	    sordZ = null;
	}
    }

}

}

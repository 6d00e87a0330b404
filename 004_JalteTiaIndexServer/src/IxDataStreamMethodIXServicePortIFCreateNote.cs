/*
 * Represents a createNote call on an IXServicePortIF target as a record for the data stream. ci
 * and the objId string are the arguments, ixdatastreamMethodReturn holds the Note the call
 * creates, and ixdatastreamMethodException holds any failure text. read and write handle the four
 * fields in one shared order. execute runs the call on this instance and then clears both
 * arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCreateNote:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal string objId;
    internal JalteTia.IndexServer.Note ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCreateNote"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFCreateNote();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCreateNote"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFCreateNote[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// objId is read as a plain string, not an object. The order ci, objId, Note, exception string
	// must match write.
	IxDataStreamMethodIXServicePortIFCreateNote tobj=(IxDataStreamMethodIXServicePortIFCreateNote) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.objId = strm.readString();
	tobj.ixdatastreamMethodReturn = (JalteTia.IndexServer.Note) strm.readObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFCreateNote tobj=(IxDataStreamMethodIXServicePortIFCreateNote) obj;
	strm.writeObject(tobj.ci);
	strm.writeString(tobj.objId);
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
	    // If the call throws, ixdatastreamMethodReturn is left as it was, null on a fresh
	    // instance, and the catch records the exception text instead.
	    ixdatastreamMethodReturn = tintf.createNote(ci, objId);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // A write after execute sends a null ci and objId along with the Note or the error text.
	    ci = null;
	    objId = null;
	}
    }

}

}

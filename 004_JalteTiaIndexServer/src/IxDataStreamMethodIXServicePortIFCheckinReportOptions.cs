/*
 * Wraps a checkinReportOptions call on an IXServicePortIF target as a stream record. ci, options
 * and unlockZ are the call's arguments, and ixdatastreamMethodException brings back the text of a
 * failure, since the call has no return value. write emits the four fields and read takes them
 * back in the same order. execute runs the call against the given target on this instance and
 * clears the argument fields when done.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCheckinReportOptions:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal JalteTia.IndexServer.ReportOptions options;
    internal JalteTia.IndexServer.LockZ unlockZ;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinReportOptions"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFCheckinReportOptions();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinReportOptions"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFCheckinReportOptions[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// Fields come off the stream as ci, options, unlockZ, then the exception text, which is the
	// order write uses. Changing one method means changing the other to match.
	IxDataStreamMethodIXServicePortIFCheckinReportOptions tobj=(IxDataStreamMethodIXServicePortIFCheckinReportOptions) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.options = (JalteTia.IndexServer.ReportOptions) strm.readObject();
	tobj.unlockZ = (JalteTia.IndexServer.LockZ) strm.readObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFCheckinReportOptions tobj=(IxDataStreamMethodIXServicePortIFCheckinReportOptions) obj;
	strm.writeObject(tobj.ci);
	strm.writeObject(tobj.options);
	strm.writeObject(tobj.unlockZ);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	// Any exception thrown in this block, including an InvalidCastException from the cast, becomes
	// a string in the catch. execute therefore never rethrows to its caller.
	try{
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    tintf.checkinReportOptions(ci, options, unlockZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // Once these three are null, only the exception field still carries data from this call.
	    ci = null;
	    options = null;
	    unlockZ = null;
	}
    }

}

}

/*
 * Turns a checkinWorkFlow call on an IXServicePortIF target into a stream record. ci, wf,
 * workFlowDiagramZ and unlockZ are the arguments, ixdatastreamMethodReturn is the int the call
 * returns, and ixdatastreamMethodException holds any failure text. read and write move the six
 * fields in matching order. execute performs the call on this instance, then clears the four
 * object arguments.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFCheckinWorkFlow:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal JalteTia.IndexServer.WFDiagram wf;
    internal JalteTia.IndexServer.WFDiagramZ workFlowDiagramZ;
    internal JalteTia.IndexServer.LockZ unlockZ;
    /// <summary>
    /// Being an int, this stays 0 on a fresh instance whose call throws. A write then sends 0
    /// together with the exception text, so a reader needs the exception field to tell failure from
    /// a real 0.
    /// </summary>
    internal int ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinWorkFlow"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFCheckinWorkFlow();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFCheckinWorkFlow"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFCheckinWorkFlow[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// Order: the four arguments as declared, then readInt for the return value, then the exception
	// string, exactly as write emits them.
	IxDataStreamMethodIXServicePortIFCheckinWorkFlow tobj=(IxDataStreamMethodIXServicePortIFCheckinWorkFlow) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.wf = (JalteTia.IndexServer.WFDiagram) strm.readObject();
	tobj.workFlowDiagramZ = (JalteTia.IndexServer.WFDiagramZ) strm.readObject();
	tobj.unlockZ = (JalteTia.IndexServer.LockZ) strm.readObject();
	tobj.ixdatastreamMethodReturn = strm.readInt();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFCheckinWorkFlow tobj=(IxDataStreamMethodIXServicePortIFCheckinWorkFlow) obj;
	strm.writeObject(tobj.ci);
	strm.writeObject(tobj.wf);
	strm.writeObject(tobj.workFlowDiagramZ);
	strm.writeObject(tobj.unlockZ);
	strm.writeInt(tobj.ixdatastreamMethodReturn);
	strm.writeString(tobj.ixdatastreamMethodException);
    }

    public override string getInterfaceName(){
      return "IXServicePortIF";
    }

    /// <summary>Execute method on target interface with exceptional handling.</summary>
    public override void execute(Object targetInterface){
	try{
	    IXServicePortIF tintf=(IXServicePortIF) targetInterface;
	    ixdatastreamMethodReturn = tintf.checkinWorkFlow(ci, wf, workFlowDiagramZ, unlockZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // Only reference fields are cleared, and the int return value is kept for the write that
	    // follows.
	    ci = null;
	    wf = null;
	    workFlowDiagramZ = null;
	    unlockZ = null;
	}
    }

}

}

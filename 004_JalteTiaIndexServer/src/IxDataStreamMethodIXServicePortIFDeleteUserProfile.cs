/*
 * Wraps a deleteUserProfile call on an IXServicePortIF target as a record that can cross the data
 * stream. ci, userProfile and unlockZ are the arguments. The call is void, so
 * ixdatastreamMethodException is the one result field. write emits the four fields and read
 * restores them in the same order. execute makes the call on this instance and clears every
 * argument afterwards.
 */
using System;
using System.Windows.Forms;
using JalteTia;

namespace JalteTia.IndexServer
{
internal class IxDataStreamMethodIXServicePortIFDeleteUserProfile:IxDataStream.Method{

    internal JalteTia.IndexServer.ClientInfo ci;
    internal JalteTia.IndexServer.UserProfile userProfile;
    internal JalteTia.IndexServer.LockZ unlockZ;
    internal string ixdatastreamMethodException;

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFDeleteUserProfile"/> class.</summary>
    public override Object createObject() {
	return new IxDataStreamMethodIXServicePortIFDeleteUserProfile();
    }

    /// <summary>Create instance of <see cref="IxDataStreamMethodIXServicePortIFDeleteUserProfile"/> array.</summary>
    public override Object createArray(int size) {
	return new IxDataStreamMethodIXServicePortIFDeleteUserProfile[size];
    }

    /// <summary>Read extra info and set fields of object.</summary>
    public override void  read(IxDataStream.Input strm, Object obj) {
	// ci, userProfile and unlockZ are each read with readObject and cast to their field types,
	// then the exception string. write must keep this order.
	IxDataStreamMethodIXServicePortIFDeleteUserProfile tobj=(IxDataStreamMethodIXServicePortIFDeleteUserProfile) obj;
	tobj.ci = (JalteTia.IndexServer.ClientInfo) strm.readObject();
	tobj.userProfile = (JalteTia.IndexServer.UserProfile) strm.readObject();
	tobj.unlockZ = (JalteTia.IndexServer.LockZ) strm.readObject();
	tobj.ixdatastreamMethodException = strm.readString();
    }

    /// <summary>Write object and extra info.</summary>
    public override void  write(IxDataStream.Output strm, Object obj) {
	IxDataStreamMethodIXServicePortIFDeleteUserProfile tobj=(IxDataStreamMethodIXServicePortIFDeleteUserProfile) obj;
	strm.writeObject(tobj.ci);
	strm.writeObject(tobj.userProfile);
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
	    // Nothing is stored from a successful call, so a write afterwards carries a null exception
	    // field unless read had set one.
	    tintf.deleteUserProfile(ci, userProfile, unlockZ);

	}catch(System.Exception ixdatastreamMethodExceptionObj){
	    this.ixdatastreamMethodException = ixdatastreamMethodExceptionObj.ToString();
	}finally{
	    // Dropping these references leaves only the exception text on the instance.
	    ci = null;
	    userProfile = null;
	    unlockZ = null;
	}
    }

}

}

/*
 * Carries one checkinConfigFiles call across the stream. read and write move ci, configFiles,
 * unlockZ and an exception text in one fixed order, and both sides must keep that order. execute
 * runs the call on a target that must implement IXServicePortIF. Any failure, including a failed
 * cast, is caught into ixdatastreamMethodException instead of being thrown.
 */
using System;
using JalteTia.IndexServer;

namespace JalteTia.IndexServer {

internal class IxDataStreamMethodIXServicePortIFCheckinConfigFiles : Method
{
  internal ClientInfo ci;
  internal ConfigFile[] configFiles;
  internal LockZ unlockZ;
  internal String ixdatastreamMethodException;

  public override Object createObject( ) {
    return new IxDataStreamMethodIXServicePortIFCheckinConfigFiles();
  }

  public override Object createArray( int size ) {
    return new IxDataStreamMethodIXServicePortIFCheckinConfigFiles[size];
  }

  /// <summary>
  /// Fields must be read in exactly the order write emits them, or every later field is misread.
  /// </summary>
  public override void read( Input strm, Object obj ) {
    IxDataStreamMethodIXServicePortIFCheckinConfigFiles method = (IxDataStreamMethodIXServicePortIFCheckinConfigFiles)obj;
    method.ci = (ClientInfo)strm.readObject();
    method.configFiles = (ConfigFile[])strm.readArrayObject();
    method.unlockZ = (LockZ)strm.readObject();
    method.ixdatastreamMethodException = strm.readString();
  }

  public override void write( Output strm, Object obj ) {
    IxDataStreamMethodIXServicePortIFCheckinConfigFiles method = (IxDataStreamMethodIXServicePortIFCheckinConfigFiles)obj;
    strm.writeObject( method.ci );
    strm.writeArrayObject( method.configFiles );
    strm.writeObject( method.unlockZ );
    strm.writeString( method.ixdatastreamMethodException );
  }

  public override String getInterfaceName( ) {
    return "IXServicePortIF";
  }

  public override void execute( Object targetInterface ) {
    try {
      IXServicePortIF ixInterface = (IXServicePortIF)targetInterface;
      ixInterface.checkinConfigFiles( ci, configFiles, unlockZ );
    }
    catch ( System.Exception ex ) {
      ixdatastreamMethodException = ex.ToString();
    }
    finally {
      ci = null;
      configFiles = null;
      unlockZ = null;
    }
  }
}
}

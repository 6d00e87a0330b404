/*
 * Decodes one method object from a request stream, runs it on a target object, and writes that
 * same object back as the reply. The target is found by the method's interface name in a
 * dictionary or taken from one default object, depending on the constructor used.
 */
using System;
using System.IO;

namespace JalteTia.IndexServer {

public class IxDataStreamServer {
  protected string serverStreamVersion;
  protected System.Collections.Generic.Dictionary<string, object> targetInterfaces;
  protected object defaultTargetInterface;
  protected Registry registry;

  public IxDataStreamServer( object targetInterface, string serverStreamVersion, Registry registry ) {
    this.serverStreamVersion = serverStreamVersion;
    defaultTargetInterface = targetInterface;
    this.registry = registry;
  }

  public IxDataStreamServer( System.Collections.Generic.Dictionary<string, object> targetInterfaces, string serverStreamVersion, Registry registry ) {
    this.serverStreamVersion = serverStreamVersion;
    this.targetInterfaces = targetInterfaces;
    this.registry = registry;
  }

  /// <summary>
  /// Returns the lower of the two versions by string comparison; for example, server "B" and client
  /// "A" give "A".
  /// </summary>
  public String negotiate( String clientStreamVersion ) {
    String streamVersion = serverStreamVersion;
    if ( clientStreamVersion.CompareTo(streamVersion) < 0 ) {
      streamVersion = clientStreamVersion;
    }
    return streamVersion;
  }

  public void processRequest( String clientStreamVersion, Stream inputStream, Stream outputStream ) {
    // Only a null client version switches to the maximum; any other value reads at the server's
    // own version.
    String streamVersion = (clientStreamVersion == null ? IxDataStream.MAX_STREAM_VERSION : serverStreamVersion);
    Input inStrm = new Input( inputStream, registry, streamVersion );
    Method m = null;
    // If the stream's version is above the server's, nothing is executed and a null method is
    // written back.
    if ( serverStreamVersion.CompareTo(inStrm.version) >= 0 ) {
      m = (Method)inStrm.readObject();
      if ( m != null ) {
        string name = m.getInterfaceName();
        object intf = null;
        if ( targetInterfaces != null )
          targetInterfaces.TryGetValue( name, out intf );
        // Lookup falls back to the default target; with neither, an IOException names the missing
        // interface.
        if ( intf == null ) {
          intf = defaultTargetInterface;
          if ( intf == null )
            throw new IOException( "No implementation for interface " + name );
        }
        m.execute( intf );
      }
    }
    // The reply is written at the negotiated lower version so the other side can read it.
    String respVersion = negotiate(inStrm.version);
    Output outStrm = new Output( outputStream, registry, respVersion );
    outStrm.writeObject( m );
    outStrm.Close();
  }
}
}

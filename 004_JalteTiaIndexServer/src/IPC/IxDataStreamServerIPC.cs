/*
 * Serves stream requests that arrive over a shared-memory channel. Each constructor opens the
 * channel and at once starts a reader thread. That thread receives messages in a loop and queues
 * each one to the thread pool through ProcessInBackground. ProcessMessage rewinds the request,
 * runs it through the base processRequest, and sends the reply back on the same message. Done
 * lowers stopCount under a lock on this object, waits for the reader, then closes the channel and
 * drops it.
 */
using System;
using System.IO;
using System.Threading;
using JalteTia.IndexServer.IPC;

namespace JalteTia.IndexServer.IPC {

public class IxDataStreamServerIPC: IxDataStreamServer {

  protected SharedMemoryIPC shmipc;
  protected System.Threading.Thread readerThread;

  public IxDataStreamServerIPC( string channelName, System.Collections.Generic.Dictionary<String, Object> targetInterfaces, string serverStreamVersion, Registry registry ): base(targetInterfaces, serverStreamVersion, registry) {
    shmipc = new SharedMemoryIPC( channelName, false );
    readerThread = new Thread( new ThreadStart( ReadMessage ) );
    readerThread.Start();
  }

  public IxDataStreamServerIPC( string channelName, object targetInterface, string serverStreamVersion, Registry registry ): base(targetInterface, serverStreamVersion, registry) {
    shmipc = new SharedMemoryIPC( channelName, false );
    readerThread = new Thread( new ThreadStart( ReadMessage ) );
    readerThread.Start();
  }

  /// <summary>
  /// The reader loops while this is positive; it starts at 1, so one Done call ends the loop.
  /// </summary>
  int stopCount = 1;

  private bool LoopRead( ) {
    bool lockTaken = false;
    bool b;
    try{
      System.Threading.Monitor.Enter(this, ref lockTaken);
      b = stopCount > 0;
    }finally {
      if(lockTaken) System.Threading.Monitor.Exit(this);
    }
    return b;
  }

  private void ReadMessage( ) {
    // Any exception from Recv or queueing is swallowed here, which simply ends the reader thread.
    try {
      while ( LoopRead() ) {
        var msg = new Message( new MemoryStream(), new MemoryStream() );
        if ( !shmipc.Recv(msg) )
          break;
        var ignoreState = new WaitCallback(ProcessMessage);
        ProcessInBackground( ignoreState, msg );
      }
    }
    catch ( System.Exception ) { }
  }

  private void ProcessMessage( Object obj ) {
    Message msg = (Message)obj;
    MemoryStream oStream = (MemoryStream)msg.OutputStream;
    oStream.Position = 0L;
    var iStream = new MemoryStream();
    // A null client version makes processRequest read the request at
    // IxDataStream.MAX_STREAM_VERSION.
    processRequest( null, oStream, iStream );
    iStream.Position = 0L;
    msg.InputStream = iStream;
    // Copied to a local so that a concurrent Done nulling the field cannot change it between the
    // null check and Send.
    SharedMemoryIPC channel = shmipc;
    if ( channel != null )
      channel.Send( msg );
  }

  public void Done( ) {
    bool lockTaken = false;
    try{
      System.Threading.Monitor.Enter(this, ref lockTaken);
      stopCount--;
    }
    finally {
      if(lockTaken) System.Threading.Monitor.Exit(this);
    }
    // Recv may still be blocked, so the wait is capped at 10000 ms before the channel is closed
    // anyway.
    readerThread.Join( 10000 );
    shmipc.Done();
    shmipc = null;
  }

  public virtual void ProcessInBackground( WaitCallback run, Message msg ) {
    ThreadPool.QueueUserWorkItem( run, msg );
  }
}
}

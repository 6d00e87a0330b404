/*
 * Writes a temporary settings file of users, masks, colors, a keyword list, a counter, the
 * document folder and ticket lifetime, then starts Stubs.IndexServer.IndexServer on a free
 * loopback port; Dispose stops it.
 */
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using JalteTia.IndexServer;

/// <summary>The index server stand-in, started in-process on a free loopback port.</summary>
public sealed class StandIn : IDisposable
{
  public readonly Stubs.IndexServer.IndexServer Server;
  public readonly string DocumentRoot;

  /// <summary>
  /// xUnit builds class fixtures through this parameterless constructor, with ticket lifetime 600.
  /// </summary>
  public StandIn() : this(600) { }

  internal StandIn(int ticketLifetime)
  {
    string settings = Path.GetTempFileName();
    DocumentRoot = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
    Directory.CreateDirectory(DocumentRoot);
    File.WriteAllText(settings, "user.Administrator=admin\nadmin.Administrator=true\nuser.anna=pw\nuser.ben=pw2\n"
      + "mask.0=Basic|DFS\nmask.1=Invoice|DS\nmask.2=Folder|F\ncolor.0=Black|0\ncolor.1=Red|16711680\n"
      + "kwlist.CITIES=Berlin|Bremen|Munich\ncounter.INVOICE_NO=1000\ndocumentRoot=" + DocumentRoot + "\nticketLifetime=" + ticketLifetime + "\n");
    // Port 0 lets the system pick a free port; the probe is stopped so the server can bind it.
    TcpListener probe = new TcpListener(IPAddress.Loopback, 0);
    probe.Start();
    int port = ((IPEndPoint)probe.LocalEndpoint).Port;
    probe.Stop();
    Server = new Stubs.IndexServer.IndexServer(port, settings);
    Server.Start();
  }

  public string Url { get { return Server.Url; } }

  public ClientInfo Login(IXClient ix)
  {
    return ix.login(new ClientInfo(), "anna", "pw", "test-pc", null).clientInfo;
  }

  public void Dispose() { Server.Stop(); }
}

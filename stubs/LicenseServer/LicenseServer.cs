// STAND-IN: a plain replacement for the licence server that ZENDEVEX.CLASSES.LICENSESERVER.LicenseCheck
// talks to. It listens on 127.0.0.1 only, answers the name query with the name LicenseCheck expects,
// and answers every licence request with a refusal. It never grants a licence.
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Stubs.LicenseServer
{
  public class LicenseServer
  {
    public const string ServerName = ">docufied< License-Server";
    public const string Refusal = "Keine Lizenz verfuegbar";

    private readonly TcpListener listener;

    public LicenseServer(int port)
    {
      listener = new TcpListener(IPAddress.Loopback, port);
    }

    public int Port { get { return ((IPEndPoint)listener.LocalEndpoint).Port; } }

    public void Start()
    {
      listener.Start();
      new Thread(AcceptLoop) { IsBackground = true }.Start();
    }

    public void Stop()
    {
      listener.Stop();
    }

    private void AcceptLoop()
    {
      try
      {
        while (true)
        {
          TcpClient client = listener.AcceptTcpClient();
          new Thread(() => Serve(client)) { IsBackground = true }.Start();
        }
      }
      catch (SocketException) { }
      catch (ObjectDisposedException) { }
    }

    private static void Serve(TcpClient client)
    {
      try
      {
        using (client)
        {
          NetworkStream stream = client.GetStream();
          StreamReader reader = new StreamReader(stream, Encoding.ASCII);
          string request = reader.ReadLine();
          if (request == null) return;
          string answer = request == "getName" ? ServerName : Refusal;
          byte[] bytes = Encoding.ASCII.GetBytes(answer + "\r\n");
          stream.Write(bytes, 0, bytes.Length);
          // The client reads until the stream ends, then says QUIT: end our side, then wait for its close.
          client.Client.Shutdown(SocketShutdown.Send);
          while (reader.ReadLine() != null) { }
        }
      }
      catch (IOException) { }
    }

    public static void Main(string[] args)
    {
      int port = args.Length > 0 ? int.Parse(args[0]) : 0;
      LicenseServer server = new LicenseServer(port);
      server.Start();
      Console.WriteLine("licence stand-in listening on 127.0.0.1:" + server.Port);
      Thread.Sleep(Timeout.Infinite);
    }
  }
}

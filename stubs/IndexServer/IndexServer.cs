// STAND-IN: a plain replacement for the index server, the host of the JalteTia.IndexServer client
// library, which can't be had here. It listens on 127.0.0.1 only and speaks what the client code
// sends: ?cmd=negotiate, ?cmd=status&mode=txt, IxDataStream POSTs handed to the library's own
// IxDataStreamServer, the document upload and download URLs that its answers hand out, and the
// single sign-on login .../ixlogin (answering for the user this machine runs as).
// ?cmd=expire (stand-in only) ends every session, as a server does when tickets run out.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Runtime.Remoting.Proxies;
using System.Text;
using System.Threading;
using JalteTia.IndexServer;

namespace Stubs.IndexServer
{
  public class IndexServer
  {
    private readonly HttpListener listener = new HttpListener();
    private readonly IxDataStreamServer dispatcher;
    public readonly IndexService Service;
    public readonly string Url;

    public IndexServer(int port, string settingsFile)
    {
      Url = "http://127.0.0.1:" + port + "/ix/ix";
      listener.Prefixes.Add("http://127.0.0.1:" + port + "/ix/");
      Service = new IndexService(ReadSettings(settingsFile), "http://127.0.0.1:" + port + "/ix");
      RealProxy proxy = new ServicePortProxy(Service);
      dispatcher = new IxDataStreamServer(proxy.GetTransparentProxy(), IXServicePortC.STREAM_VERSION, IxDataStreamRegistry.getRegistry());
    }

    public static Dictionary<string, string> ReadSettings(string file)
    {
      Dictionary<string, string> settings = new Dictionary<string, string>();
      foreach (string line in File.ReadAllLines(file))
      {
        int eq = line.IndexOf('=');
        if (eq > 0 && !line.StartsWith("#")) settings[line.Substring(0, eq).Trim()] = line.Substring(eq + 1).Trim();
      }
      return settings;
    }

    public void Start()
    {
      listener.Start();
      new Thread(Serve) { IsBackground = true }.Start();
    }

    public void Stop()
    {
      listener.Close();
    }

    private void Serve()
    {
      while (true)
      {
        HttpListenerContext ctx;
        try { ctx = listener.GetContext(); }
        catch (Exception) { return; }
        try { Handle(ctx); }
        catch (Exception e)
        {
          Console.Error.WriteLine("index stand-in: " + e.Message);
          try { ctx.Response.StatusCode = 500; } catch (Exception) { }
        }
        finally { ctx.Response.Close(); }
      }
    }

    private void Handle(HttpListenerContext ctx)
    {
      HttpListenerRequest req = ctx.Request;
      HttpListenerResponse res = ctx.Response;
      string path = req.Url.AbsolutePath;
      string cmd = req.QueryString["cmd"];
      if (path.EndsWith("/upload") && req.HttpMethod == "POST")
      {
        MemoryStream body = new MemoryStream();
        req.InputStream.CopyTo(body);
        Send(res, Service.Upload(req.QueryString["id"], body.ToArray()), "text/plain");
      }
      else if (path.EndsWith("/download"))
      {
        Send(res, Service.Download(req.QueryString["id"], long.Parse(req.QueryString["offset"] ?? "0"), long.Parse(req.QueryString["length"] ?? "-1")), "application/octet-stream");
      }
      else if (path.EndsWith("/ixlogin"))
      {
        string version = dispatcher.negotiate(req.QueryString["streamversion"] ?? "");
        ClientInfo ci = new ClientInfo { language = req.QueryString["language"], country = req.QueryString["country"], timeZone = req.QueryString["timezone"] };
        MemoryStream answer = new MemoryStream();
        new IxDataStream.Output(answer, IxDataStreamRegistry.getRegistry(), version).writeObject(Service.LoginSso(ci));
        res.Headers["IXDATASTREAM"] = version;
        Send(res, answer.ToArray(), "application/octet-stream");
      }
      else if (cmd == "negotiate")
      {
        res.Headers["IXDATASTREAM"] = dispatcher.negotiate(req.Headers["IXDATASTREAM"] ?? "");
        res.Cookies.Add(new Cookie("JSESSIONID", Guid.NewGuid().ToString("N"), "/ix"));
        Send(res, new byte[0], "text/plain");
      }
      else if (cmd == "status")
      {
        string text = "Version=8.00.010\nBuild=6\nInterfaceVersion=8.0\nStreamVersion=" + IXServicePortC.STREAM_VERSION
          + "\nCurrent.time=" + DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss") + "+00\n";
        Send(res, Encoding.ASCII.GetBytes(text), "text/plain");
      }
      else if (cmd == "expire")
      {
        Send(res, Encoding.ASCII.GetBytes(Service.ExpireSessions() + " sessions ended\n"), "text/plain");
      }
      else if (req.HttpMethod == "POST" && req.Headers["IXDATASTREAM"] != null)
      {
        MemoryStream answer = new MemoryStream();
        dispatcher.processRequest(req.Headers["IXDATASTREAM"], req.InputStream, answer);
        Send(res, answer.ToArray(), "application/octet-stream");
      }
      else
      {
        res.StatusCode = 404;
      }
    }

    private static void Send(HttpListenerResponse res, byte[] data, string contentType)
    {
      if (data == null) { res.StatusCode = 404; return; }
      res.ContentType = contentType;
      res.ContentLength64 = data.Length;
      res.OutputStream.Write(data, 0, data.Length);
    }

    public static void Main(string[] args)
    {
      int port = int.Parse(args[0]);
      string settings = args.Length > 1 ? args[1] : Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "indexserver.properties");
      IndexServer server = new IndexServer(port, settings);
      server.Start();
      Console.WriteLine("index server stand-in listening at " + server.Url);
      Thread.Sleep(Timeout.Infinite);
    }
  }
}

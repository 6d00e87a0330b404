/*
 * Runs LicenseCheck against a stub licence server on a free local port, against a port with no
 * listener, and with bad settings, checking the results and the error texts it reports.
 */
using System.Net;
using System.Net.Sockets;
using Stubs.LicenseServer;
using Xunit;
using ZENDEVEX.CLASSES.LICENSESERVER;

public class LicenseCheckTests
{
  [Fact]
  public void LicenceIsRefusedByTheServerWithItsAnswer()
  {
    // Port 0 lets the stub take any free port, which is read back through server.Port.
    LicenseServer server = new LicenseServer(0);
    server.Start();
    try
    {
      LicenseCheck check = new LicenseCheck("127.0.0.1", server.Port, "P1");
      Assert.True(check.validSettings());
      Assert.True(LicenseCheck.checkConnection("127.0.0.1", server.Port));
      string error;
      Assert.False(check.checkLicense(out error));
      // The error text is the server's refusal behind the check's own prefix.
      Assert.Equal("Der Server meldete: " + LicenseServer.Refusal, error);
    }
    finally { server.Stop(); }
  }

  [Fact]
  public void NoServerGivesConnectionError()
  {
    // Binds and then releases a port the system chose, so the checks go to a port with most likely
    // no listener.
    TcpListener probe = new TcpListener(IPAddress.Loopback, 0);
    probe.Start();
    int port = ((IPEndPoint)probe.LocalEndpoint).Port;
    probe.Stop();
    string error;
    Assert.False(LicenseCheck.checkConnection("127.0.0.1", port));
    Assert.False(new LicenseCheck("127.0.0.1", port, "P1").checkLicense(out error));
    Assert.StartsWith("Die Verbindung zum LicenseServer konnte nicht hergestellt werden.", error);
  }

  [Theory]
  [InlineData("", 80)]
  [InlineData("h", 0)]
  [InlineData("h", 65536)]
  public void InvalidSettingsAreRejected(string host, int port)
  {
    Assert.False(new LicenseCheck(host, port, "P1").validSettings());
  }
}

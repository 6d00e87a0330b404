/*
 * Exercises IXConnFactory against the in-process server that the StandIn fixture starts: password,
 * administrator and single sign-on logins, offline connections, and recovery after the server
 * drops every session. xUnit shares one StandIn among all tests of the class but builds a new
 * class instance, and so a new factory, for each test. Each login is checked through the user name
 * in its LoginResult and through the START_DOC_MASK session option, which the constructor sets
 * before any connection is created.
 */
using System;
using System.IO;
using System.Linq;
using JalteTia.IndexServer;
using Xunit;

public class ConnectionTests : IClassFixture<StandIn>
{
  readonly StandIn standIn;
  readonly IXConnFactory factory;

  public ConnectionTests(StandIn standIn)
  {
    this.standIn = standIn;
    factory = new IXConnFactory(standIn.Url, "tests", "1.0");
    factory.SessionOptions["START_DOC_MASK"] = "1";
  }

  static string Option(IXConnection conn, string key)
  {
    // Asks the server for the session's options and returns the value under key; Single throws if
    // the key is missing or appears twice.
    return conn.Ix.getSessionOptions().options.Single(kv => kv.key == key).value;
  }

  [Fact]
  public void PasswordLoginAppliesTheSessionOptions()
  {
    IXConnection conn = factory.Create("anna", "pw", "test-pc", null);
    Assert.Equal("anna", conn.Login.lr.user.name);
    Assert.Equal("anna", conn.ConnProperties["user"]);
    Assert.Equal("1", Option(conn, "START_DOC_MASK"));
    // Reading entry 1 shows the session really works; the server is expected to name that entry
    // Archive.
    Assert.Equal("Archive", conn.Ix.checkoutSord("1", EditInfoC.mbSord, LockC.NO).sord.name);
    conn.Close();
  }

  [Fact]
  public void RunAsAndReportAsNeedAnAdministrator()
  {
    // The fourth argument names the user to act as; Administrator, marked by
    // admin.Administrator=true in the StandIn settings, may use it, so the sessions belong to anna
    // and ben.
    Assert.Equal("anna", factory.Create("Administrator", "admin", "test-pc", "anna").Login.lr.user.name);
    Assert.Equal("ben", factory.CreateAdmin("Administrator", "admin", "test-pc", "ben").Login.lr.user.name);
    // A user without admin rights who names another user is refused with IOException by both
    // factory methods.
    Assert.Throws<IOException>(() => factory.CreateAdmin("anna", "pw", "test-pc", "ben"));
    Assert.Throws<IOException>(() => factory.Create("anna", "pw", "test-pc", "ben"));
  }

  [Fact]
  public void SsoLogsInAsTheUserThisProcessRunsAs()
  {
    IXConnection conn = factory.CreateSso("test-pc");
    // The server answers single sign-on for the account this process runs under, so the expected
    // name is Environment.UserName rather than a fixed one.
    Assert.Equal(Environment.UserName, conn.Login.lr.user.name);
    Assert.Equal("1", Option(conn, "START_DOC_MASK"));
  }

  [Fact]
  public void OfflineConnectionRefusesCalls()
  {
    IXConnection conn = factory.CreateOffline();
    // Calls on both the index and the login interface are expected to fail with
    // NotSupportedException instead of reaching the server.
    Assert.Throws<NotSupportedException>(() => conn.Ix.alive());
    Assert.Throws<NotSupportedException>(() => conn.Login.login());
  }

  [Fact]
  public void ExpiredSessionLogsInAgainAndOtherErrorsPassThrough()
  {
    IXConnection conn = factory.Create("anna", "pw", "test-pc", null);
    string ticket = conn.Login.ci.ticket;
    // Ends every session on the server, so the ticket held by conn becomes invalid.
    standIn.Server.Service.ExpireSessions();
    // The call still succeeds because the connection is expected to log in again, get a new ticket
    // and reapply START_DOC_MASK, as the next three asserts check.
    Assert.Equal("Archive", conn.Ix.checkoutSord("1", EditInfoC.mbSord, LockC.NO).sord.name);
    Assert.Equal(1, conn.Login.getLoginCount());
    Assert.NotEqual(ticket, conn.Login.ci.ticket);
    Assert.Equal("1", Option(conn, "START_DOC_MASK"));

    // A missing entry is a different error: it must reach the caller as IOException, and the
    // unchanged login count shows no further re-login was tried.
    Assert.Throws<IOException>(() => conn.Ix.checkoutSord("99999", EditInfoC.mbSord, LockC.NO));
    Assert.Equal(1, conn.Login.getLoginCount());
  }
}

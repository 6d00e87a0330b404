/*
 * Exercises IXClient directly against the server the StandIn fixture runs: version negotiation,
 * login and logout, entry editing, paged search, document upload and download, and how server
 * errors reach the caller. Every call passes its ClientInfo explicitly, and most tests take one
 * from standIn.Login as anna. AliveThreadTests instead starts its own StandIn with short ticket
 * lifetimes, since it waits for sessions to run out and expires them.
 */
using System;
using System.IO;
using System.Text;
using System.Threading;
using JalteTia.IndexServer;
using Xunit;

public class IXClientTests : IClassFixture<StandIn>
{
  readonly StandIn standIn;
  readonly IXClient ix;

  public IXClientTests(StandIn standIn)
  {
    this.standIn = standIn;
    ix = new IXClient(standIn.Url);
  }

  string NewEntry(ClientInfo ci, string name)
  {
    Sord sord = ix.ix.createSord(ci, "1", "1", EditInfoC.mbSord).sord;
    sord.name = name;
    // Returns the new entry's id as a string, the form checkoutSord and deleteSord take.
    return ix.ix.checkinSord(ci, sord, SordC.mbAll, LockC.NO).ToString();
  }

  [Fact]
  public void ConnectNegotiatesAndReadsTheStatusPage()
  {
    Assert.Equal(IXServicePortC.STREAM_VERSION, ix.StreamVersion);
    // Equals the Version and Build values, 8.00.010 and 6, of the status text the server sends.
    Assert.Equal("8.00.010.6", ix.ImplVersion);
    // The server sends UTC marked +00, so IXClient is expected to convert it, as it is compared
    // with local DateTime.Now.
    Assert.InRange(ix.ServerTime, DateTime.Now.AddMinutes(-1), DateTime.Now.AddMinutes(1));
  }

  [Fact]
  public void LoginEncryptsThePasswordAndLogoutEndsTheSession()
  {
    // An empty ClientInfo goes in; the login result carries the one the later calls must use.
    LoginResult lr = ix.login(new ClientInfo(), "anna", "pw", "test-pc", null);
    Assert.Equal("anna", lr.user.name);
    Assert.NotNull(ix.getCONST(lr.clientInfo).SORD);
    ix.logout(lr.clientInfo);
    // After logout the ticket in lr.clientInfo no longer works, and the server's error text is
    // passed on in the exception message.
    IOException e = Assert.Throws<IOException>(() => ix.ix.alive(lr.clientInfo));
    Assert.Contains("[PELRIRIO:2001]", e.Message);
    ix.done();
  }

  [Fact]
  public void EntriesAreCreatedCheckedInOutAndDeleted()
  {
    ClientInfo ci = standIn.Login(ix);
    string id = NewEntry(ci, "Contract A");
    Sord sord = ix.ix.checkoutSord(ci, id, EditInfoC.mbSord, LockC.NO).sord;
    Assert.Equal("Contract A", sord.name);
    Assert.Equal("Invoice", sord.maskName);
    sord.name = "Contract B";
    ix.ix.checkinSord(ci, sord, SordC.mbAll, LockC.NO);
    // The entry is also found by its guid instead of its numeric id.
    Assert.Equal("Contract B", ix.ix.checkoutSord(ci, sord.guid, EditInfoC.mbSord, LockC.NO).sord.name);
    Assert.True(ix.ix.deleteSord(ci, "1", id, LockC.NO, new DeleteOptions()));
    Assert.Throws<IOException>(() => ix.ix.checkoutSord(ci, id, EditInfoC.mbSord, LockC.NO));
    ix.logout(ci);
  }

  [Fact]
  public void SearchPagesThroughTheHits()
  {
    ClientInfo ci = standIn.Login(ix);
    // Three names share the Paged prefix and one does not, so paged* selects three; the lowercase
    // pattern still matches.
    for (int i = 0; i < 3; i++) NewEntry(ci, "Paged " + i);
    NewEntry(ci, "Other");
    FindResult first = ix.ix.findFirstSords(ci, new FindInfo { findByIndex = new FindByIndex { name = "paged*" } }, 2, SordC.mbAll);
    Assert.Equal(new[] { "Paged 0", "Paged 1" }, Array.ConvertAll(first.sords, s => s.name));
    Assert.True(first.moreResults);
    // Starts at index 2 with room for 2, but only one hit is left, so moreResults turns false.
    FindResult next = ix.ix.findNextSords(ci, first.searchId, 2, 2, SordC.mbAll);
    Assert.Equal("Paged 2", Assert.Single(next.sords).name);
    Assert.False(next.moreResults);
    ix.ix.findClose(ci, first.searchId);
    // After findClose the searchId is no longer valid.
    Assert.Throws<IOException>(() => ix.ix.findNextSords(ci, first.searchId, 0, 2, SordC.mbAll));
    ix.logout(ci);
  }

  [Fact]
  public void DocumentsAreUploadedAndDownloaded()
  {
    ClientInfo ci = standIn.Login(ix);
    string id = NewEntry(ci, "Scan");
    byte[] content = Encoding.UTF8.GetBytes("0123456789 scanned page \u00e4");
    Document doc = ix.ix.checkinDocBegin(ci, new Document { objId = id, docs = new[] { new DocVersion { ext = "txt" } } });
    doc.docs[0].uploadResult = ix.upload(doc.docs[0].url, new MemoryStream(content), IXClient.CONTENT_TYPE_CYVOTIA + "txt", content.Length);
    doc = ix.ix.checkinDocEnd(ci, null, null, doc, LockC.NO);
    // size counts bytes: 26 here, since ä takes two bytes in UTF-8 while the string has 25
    // characters.
    Assert.Equal(content.Length, doc.docs[0].size);

    EditInfo ed = ix.ix.checkoutDoc(ci, id, null, EditInfoC.mbSord, LockC.NO);
    string file = Path.GetTempFileName();
    ix.download(ed.document.docs[0].url, file);
    Assert.Equal(content, File.ReadAllBytes(file));
    // Offset 3 and length 4 select bytes 3 to 6 of the content, the digits 3456, and the file then
    // holds only that range.
    ix.download(ed.document.docs[0].url, 3, 4, file);
    Assert.Equal("3456", File.ReadAllText(file));
    ix.logout(ci);
  }

  [Fact]
  public void ServerErrorsComeBackAsIOException()
  {
    IOException wrong = Assert.Throws<IOException>(() => ix.login(new ClientInfo(), "anna", "nope", "test-pc", null));
    Assert.Contains("Wrong user name or password", wrong.Message);

    ClientInfo ci = standIn.Login(ix);
    IOException missing = Assert.Throws<IOException>(() => ix.ix.checkoutSord(ci, "99999", EditInfoC.mbSord, LockC.NO));
    // parseException turns the message text back into a structured exception; the missing entry
    // 99999 gives type 5007.
    Assert.Equal(5007, ix.ix.parseException(ci, missing.Message).exceptionType);
    IOException refused = Assert.Throws<IOException>(() => ix.ix.checkoutUsers(ci, null, null, null));
    // The server refuses checkoutUsers, and that refusal also arrives as IOException.
    Assert.Contains("does not serve checkoutUsers", refused.Message);

    // Ends all sessions, which is why this test logs in before it and does not log out afterwards.
    standIn.Server.Service.ExpireSessions();
    IOException expired = Assert.Throws<IOException>(() => ix.ix.checkoutSord(ci, "1", EditInfoC.mbSord, LockC.NO));
    Assert.Equal(2001, ix.ix.parseException(ci, expired.Message).exceptionType);
  }
}

public class AliveThreadTests
{
  [Fact]
  public void AliveThreadKeepsSessionsAlive()
  {
    // Ticket lifetime 12 and a 13000 ms sleep: the checkout afterwards passes only if the client
    // kept the session alive meanwhile; the test asserts nothing beyond not throwing.
    using (StandIn standIn = new StandIn(12))
    {
      IXClient ix = new IXClient(standIn.Url);
      ClientInfo ci = standIn.Login(ix);
      Thread.Sleep(13000);
      ix.ix.checkoutSord(ci, "1", EditInfoC.mbSord, LockC.NO);
      ix.logout(ci);
    }
  }

  [Fact]
  public void AliveThreadDropsExpiredSessionsAndGoesOn()
  {
    using (StandIn standIn = new StandIn(2))
    {
      IXClient ix = new IXClient(standIn.Url);
      // Both sessions stay open and are then expired on the server; the fresh login after the
      // sleep must still work, so the client must go on past sessions it can no longer keep alive.
      standIn.Login(ix);
      standIn.Login(ix);
      standIn.Server.Service.ExpireSessions();
      Thread.Sleep(3500); // the alive thread meets both expired sessions and removes them
      ClientInfo ci = standIn.Login(ix);
      ix.ix.checkoutSord(ci, "1", EditInfoC.mbSord, LockC.NO);
      ix.logout(ci);
    }
  }
}

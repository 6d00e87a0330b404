/*
 * Exercises the framework layer on top of the index client, against the server the shared StandIn
 * fixture runs: master data caches and their lifetimes, keyword list locking between two users,
 * ACL editing, server event dispatch through the data stream, and file system access to stored
 * documents. Each test opens its own FWConnection through Connect, and NewEntry gives it a fresh
 * checked-in entry to work on. Expected colors, masks, the CITIES list and the INVOICE_NO counter
 * come from the settings file StandIn writes, and entries made by one test stay on the shared
 * server for the others.
 */
using System;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;
using JalteTia.IndexServer;
using JalteTia.IndexServerFS;
using JalteTia.IndexServerFS.Content;
using JalteTia.IndexServerFW;
using JalteTia.IndexServerFW.Content;
using JalteTia.IndexServerFW.MasterData;
using JalteTia.IndexServerFW.ServerEvents;
using JalteTia.IndexServerFW.Utils;
using Xunit;

public class FrameworkTests : IClassFixture<StandIn>
{
  readonly StandIn standIn;
  readonly FWConnFactory factory;

  public FrameworkTests(StandIn standIn)
  {
    this.standIn = standIn;
    factory = new FWConnFactory(standIn.Url, "tests", "1.0");
  }

  FWConnection Connect(string user, string pwd)
  {
    // The result of Create is cast to FWConnection to reach MasterData and Content; the cast
    // throws if the factory ever returns another type.
    return (FWConnection)factory.Create(user, pwd, "test-pc", null);
  }

  Sord NewEntry(FWConnection conn, string name)
  {
    // Builds an unsaved entry from the server, names it, and keeps the id the server assigns on
    // check-in, which callers need to check the entry out again.
    Sord sord = conn.Ix.createSord("1", "1", EditInfoC.mbSord).sord;
    sord.name = name;
    sord.id = conn.Ix.checkinSord(sord, SordC.mbAll, LockC.NO);
    return sord;
  }

  [Fact]
  public void MasterDataCachesReturnWhatTheServerHolds()
  {
    FWConnection conn = Connect("anna", "pw");
    FWMasterDataInterface md = conn.MasterData;
    // The second argument is the cache lifetime; 60 keeps entries for the whole test, while
    // CachesKeepValuesForTheirLifetime uses 1 to see them expire.
    FWColorCache colors = new FWColorCache(md, 60);
    // Ids follow the color lines of the StandIn settings, where 1 is Red; 7 and -1 have no line
    // and are expected to fall back to Black, the color with id 0.
    Assert.Equal("Red", colors.ColorById(1).Name);
    Assert.Equal("Black", colors.ColorById(7).Name);
    Assert.Equal("Black", colors.ColorById(-1).Name);

    FWMaskNamesCache masks = new FWMaskNamesCache(md, 60);
    // The three masks are the mask.0 to mask.2 lines of the settings; the INVOICE lookup is
    // expected to give id 1 although the settings spell that mask Invoice.
    Assert.Equal(3, masks.All.List.Count);
    Assert.Equal(1, Assert.Single(masks.Find("INVOICE", -1, -1, -1).List).id);
    Assert.Equal(new[] { "Basic", "Folder" }, masks.Find(null, -1, 1, -1).List.Select(m => m.name));
    Assert.Equal(new[] { "Folder" }, masks.Find("", 0, -1, 0).List.Select(m => m.name));

    FWCounterInfoCache counters = new FWCounterInfoCache(md, 60);
    // Compared with a direct server read rather than a fixed number, since other tests of the
    // class may already have advanced INVOICE_NO.
    Assert.Equal(conn.Ix.checkoutCounters(new[] { "INVOICE_NO" }, false, LockC.NO)[0].value, counters.TryGetValue("INVOICE_NO").value);
    // An unknown counter name gives null rather than an exception.
    Assert.Null(counters.TryGetValue("NO_SUCH_COUNTER"));
  }

  [Fact]
  public void CachesKeepValuesForTheirLifetime()
  {
    FWConnection conn = Connect("anna", "pw");
    // Lifetime 1 here, so that after the 1200 ms sleep below both caches are expected to fetch
    // from the server again.
    FWCounterInfoCache counters = new FWCounterInfoCache(conn.MasterData, 1);
    FWKeywordListCache lists = new FWKeywordListCache(conn.MasterData, 1);
    // Read before the server-side change so the cache holds the old value.
    int before = counters.TryGetValue("INVOICE_NO").value;
    FWKeywordList list = lists.TryGetValue("CITIES");
    // Passing true advances the counter on the server by one, as the final assertion expects; the
    // cache, still within its lifetime, keeps returning before.
    conn.Ix.checkoutCounters(new[] { "INVOICE_NO" }, true, LockC.NO);
    Assert.Equal(before, counters.TryGetValue("INVOICE_NO").value);
    // The same instance, not just equal content: within its lifetime the keyword list cache hands
    // back the object it stored.
    Assert.Same(list, lists.TryGetValue("CITIES"));
    Thread.Sleep(1200);
    Assert.Equal(before + 1, counters.TryGetValue("INVOICE_NO").value);
    // Past the lifetime both caches fetch again: the counter shows the increment and the list is a
    // new object.
    Assert.NotSame(list, lists.TryGetValue("CITIES"));
  }

  [Fact]
  public void KeywordListIsFoundLockedEditedAndCheckedIn()
  {
    // Two users are needed to see one user's lock block the other.
    FWConnection anna = Connect("anna", "pw"), ben = Connect("ben", "pw2");
    FWKeywordList list = new FWKeywordListCache(anna.MasterData, 60).TryGetValue("CITIES");
    // Lowercase b still finds Berlin and Bremen, so matching is expected to ignore case; Munich
    // holds no b.
    Assert.Equal(new[] { "Berlin", "Bremen" }, list.Find("b").Select(k => k.Text));
    list.Lock();
    // ben loads his own copy through the class factory; while anna holds the lock, both locking
    // and checking in are refused with IOException.
    FWKeywordList bens = ben.MasterData.ClassFactory.NewFWKeywordList("CITIES");
    Assert.Throws<IOException>(() => bens.Lock());
    Assert.Throws<IOException>(() => bens.Checkin());

    list.Find("mun")[0].Text = "M\u00fcnchen";
    // Check-in stores the change and is expected to release anna's lock, since ben can lock the
    // list right after.
    list.Checkin();
    // A fresh copy is needed because ben's earlier object was loaded before the change.
    bens = ben.MasterData.ClassFactory.NewFWKeywordList("CITIES");
    Assert.Equal("M\u00fcnchen", Assert.Single(bens.Find("m")).Text);
    bens.Lock();
    bens.Unlock();
    // anna can lock again only because ben unlocked, and the test ends with the list unlocked so
    // later tests can lock it.
    list.Lock();
    list.Unlock();
  }

  [Fact]
  public void AclItemsAreAddedAndRemovedOnACheckedOutEntry()
  {
    FWConnection conn = Connect("anna", "pw");
    Sord sord = NewEntry(conn, "ACL entry");
    sord = conn.Ix.checkoutSord(sord.id.ToString(), EditInfoC.mbSord, LockC.NO).sord;
    // FWAclItemList edits the aclItems of the Sord it is given, so the changes reach the server
    // only through the checkinSord that follows.
    FWAclItemList acl = new FWAclItemList(sord);
    // Rights 1|2|4 give user 2 access 7; the group gets right 1, and the and-group joins ids 10
    // and 11 with right 1. The calls chain because each Add returns the list.
    acl.AddUser(new UserInfo { id = 2, name = "anna" }, 1 | 2 | 4)
       .AddGroup(new UserInfo { id = 9, name = "Sales" }, 1)
       .AddAndGroup(new[] { new UserInfo { id = 10, name = "A" }, new UserInfo { id = 11, name = "B" } }, 1);
    conn.Ix.checkinSord(sord, SordC.mbAll, LockC.NO);

    sord = conn.Ix.checkoutSord(sord.id.ToString(), EditInfoC.mbSord, LockC.NO).sord;
    acl = new FWAclItemList(sord);
    // Reloaded from the server, the three additions come back in order, and the and-group item
    // keeps 11 in andGroups, like the item built further down with id 10.
    Assert.Equal(3, acl.Items.Length);
    Assert.Equal(11, acl.Items[2].andGroups[0].id);
    // Removes right 2 from the item with id 2: 7 without 2 leaves 5, which is 1|4.
    acl.Remove(2, 1, 2);
    Assert.Equal(1 | 4, acl.Items.Single(a => a.id == 2).access);
    acl.Remove(2, 1, 8); // a right that is not held: nothing changes
    Assert.Equal(1 | 4, acl.Items.Single(a => a.id == 2).access);
    acl.Remove(42, 1, 1); // an id without an entry: nothing changes
    Assert.Equal(3, acl.Items.Length);

    AclItem andGroup = new AclItem { id = 10, type = 0, access = 1, andGroups = new[] { new IdName { id = 11 } } };
    // Subtracts the and-group item, id 10 joined with 11, and returns a new array of the other
    // two; acl.Items still holds all three.
    AclItem[] rest = AclHelper.SubAclItems(acl.Items, new[] { andGroup });
    Assert.Equal(2, rest.Length);
    Assert.Equal(3, acl.Items.Length);
    // The missing andGroups make these two items unequal although id, type and access match.
    Assert.False(AclHelper.IsEqualAcl(andGroup, new AclItem { id = 10, type = 0, access = 1 }));
    // These two type-3 items differ in id and access yet are expected to count as equal.
    Assert.True(AclHelper.IsEqualAcl(new AclItem { id = 5, type = 3, access = 1 }, new AclItem { id = 6, type = 3, access = 7 }));
  }

  /// <summary>
  /// Event handler for the dispatch test: hasMethod reports only onBeforeCheckinSord, which refuses
  /// an empty name and otherwise records the parent's name and the user its own connection runs as;
  /// every other event does nothing.
  /// </summary>
  class Handler : IXServerEvents
  {
    public string parentName;
    public string getAppInfo(IXServerEventsContext ec) { return "test handler"; }
    public bool hasMethod(IXServerEventsContext ec, string methodName) { return methodName == "onBeforeCheckinSord"; }
    public void onBeforeCheckinSord(IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, SordZ sordZ, LockZ unlockZ)
    {
      if (sord.name == "") throw new InvalidOperationException("An entry needs a name");
      // Opens a connection with the caller's ClientInfo from the event context, so the reads below
      // run as the user who triggered the event.
      FWConnection conn = new FWConnFactoryEventHandler(ec.url, "handler", "1.0").CreateConnForEventHandler(ec.ci);
      parentName = conn.Ix.checkoutSord(sord.parentId.ToString(), EditInfoC.mbSord, LockC.NO).sord.name + " for " + conn.Login.lr.user.name;
    }
    public void onAfterCheckinSord(IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, SordZ sordZ, LockZ unlockZ) { }
    public void onBeforeCheckinDocEnd(IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, Document doc, SordZ sordZ, LockZ unlockZ) { }
    public void onAfterCheckinDocEnd(IXServerEventsContext ec, Sord sord, Sord sordDB, Sord parentSord, Document doc, SordZ sordZ, LockZ unlockZ) { }
    public void onBeforeDeleteSord(IXServerEventsContext ec, Sord parentSord, Sord sord, LockZ unlockZ, DeleteOptions delOpts) { }
    public void onAfterDeleteSord(IXServerEventsContext ec, Sord parentSord, Sord sord, LockZ unlockZ, DeleteOptions delOpts, bool ret) { }
    public void onBeforeRefSord(IXServerEventsContext ec, Sord parentSordOld, Sord parentSordNew, Sord sord, int manSortIndex) { }
    public void onAfterRefSord(IXServerEventsContext ec, Sord parentSordOld, Sord parentSordNew, Sord sord, int manSortIndex) { }
    public void onAfterEndEditWorkFlowNode(IXServerEventsContext ec, WFDiagram workflow, int nodeId, Sord sord, SordZ sordZ) { }
    public void onAfterCheckinReminder(IXServerEventsContext ec, Reminder[] remiArray, Sord sord, SordZ sordZ, LockZ unlockZ) { }
    public Any executeRegisteredFunction(IXServerEventsContext ec, string functionName, Any any) { return any; }
    public void onAfterStartWorkFlow(IXServerEventsContext ec, WFDiagram workflow, Sord sord, SordZ sordZ) { }
  }

  /// <summary>Carries the serialized calls straight to an IxDataStreamServer, as the server's transport would.</summary>
  class Loopback : IxDataStreamClient
  {
    readonly IxDataStreamServer server;
    public Loopback(IxDataStreamServer server) { this.server = server; }
    /// <summary>
    /// Reports the library's own stream version so both ends serialize alike; negotiate accepts
    /// anything because there is no remote side to ask.
    /// </summary>
    public string StreamVersion { get { return IXServicePortC.STREAM_VERSION; } }
    public bool negotiate(string maxStreamVersion, bool throwEx) { return true; }
    /// <summary>
    /// Serializes the call into bytes, lets the server turn them into a reply buffer, then
    /// deserializes the reply; the request bytes go into a new stream so the server reads from
    /// position 0.
    /// </summary>
    public IxDataStream.Method sendReceive(IxDataStream.Method m)
    {
      MemoryStream request = new MemoryStream(), reply = new MemoryStream();
      new IxDataStream.Output(request, IxDataStreamRegistry.getRegistry(), StreamVersion).writeObject(m);
      server.processRequest(StreamVersion, new MemoryStream(request.ToArray()), reply);
      return (IxDataStream.Method)new IxDataStream.Input(new MemoryStream(reply.ToArray()), IxDataStreamRegistry.getRegistry(), StreamVersion).readObject();
    }
  }

  [Fact]
  public void EventHandlerAnswersAndConnectsWithTheCallersTicket()
  {
    FWConnection caller = Connect("anna", "pw");
    Handler handler = new Handler();
    // Calls on events are serialized, run by IxDataStreamServer on the handler and their replies
    // deserialized, all within this process through Loopback.
    IxDataStreamStubIXServerEvents events = new IxDataStreamStubIXServerEvents(new Loopback(new IxDataStreamServer(handler, IXServicePortC.STREAM_VERSION, IxDataStreamRegistry.getRegistry())));
    // The context carries anna's ClientInfo and the server URL, which the handler needs to open
    // its connection.
    IXServerEventsContext ec = new IXServerEventsContext { ci = caller.Login.ci, url = standIn.Url };

    Assert.Equal("test handler", events.getAppInfo(ec));
    Assert.True(events.hasMethod(ec, "onBeforeCheckinSord"));
    // Parent 1 is the entry named Archive and the handler connects as anna, which gives Archive
    // for anna.
    events.onBeforeCheckinSord(ec, new Sord { name = "New", parentId = 1 }, null, null, SordC.mbAll, LockC.NO);
    Assert.Equal("Archive for anna", handler.parentName);
    // The InvalidOperationException thrown in the handler comes back across the stream as an
    // IOException that still contains its message.
    IOException refused = Assert.Throws<IOException>(() => events.onBeforeCheckinSord(ec, new Sord { name = "", parentId = 1 }, null, null, SordC.mbAll, LockC.NO));
    Assert.Contains("An entry needs a name", refused.Message);
  }

  [Fact]
  public void FSConnectionMakesFileSystemContentObjects()
  {
    FWConnection conn = Connect("anna", "pw");
    Sord sord = NewEntry(conn, "FS entry");
    byte[] content = Encoding.ASCII.GetBytes("file system content");
    // Stores content under a fresh entry through the upload sequence: checkinDocBegin hands out
    // the upload URL, the client uploads, and checkinDocEnd completes the version with the upload
    // result.
    Document doc = conn.Ix.checkinDocBegin(new Document { objId = sord.id.ToString(), docs = new[] { new DocVersion { ext = "txt" } } });
    doc.docs[0].uploadResult = conn.Login.Client.upload(doc.docs[0].url, new MemoryStream(content), "text/plain", content.Length);
    conn.Ix.checkinDocEnd(null, null, doc, LockC.NO);
    // Checked out again so the Sord carries the new document version.
    sord = conn.Ix.checkoutSord(sord.id.ToString(), EditInfoC.mbSord, LockC.NO).sord;
    // A random name gives each run its own scratch folder for downloads.
    string work = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());

    // FSConnection reads document files from DocumentRoot, the same folder StandIn gives the
    // server as documentRoot, so both see the same files.
    FSConnection fs = new FSConnection(new FSConfig(standIn.DocumentRoot), "Archive", conn);
    Assert.Equal("Archive", fs.ArcName);
    Assert.Equal("Archive", fs.Content.ArcName);
    FWDocument fsDoc = fs.Content.ClassFactory.NewDocument(sord);
    Assert.IsType<FSDocument>(fsDoc);
    FSDocVersion version = Assert.IsType<FSDocVersion>(Assert.Single(fsDoc.Versions));
    // The version's physical file lies under that folder, and the FS download manager returns a
    // path to a file with the uploaded bytes.
    Assert.StartsWith(standIn.DocumentRoot, version.PhysFile);
    FWDownloadManager fsDownloads = fs.Content.ClassFactory.NewDownloadManager(work, 60);
    Assert.IsType<FSDownloadManager>(fsDownloads);
    Assert.Equal(content, File.ReadAllBytes(fsDownloads.GetFile(version)));

    // The ordinary connection's content classes give a version that is not an FSDocVersion;
    // downloading it must yield the same bytes.
    FWDocVersion httpVersion = conn.Content.ClassFactory.NewDocument(sord).Versions[0];
    Assert.IsNotType<FSDocVersion>(httpVersion);
    string viaHttp = Path.Combine(work, "http.txt");
    httpVersion.Download(viaHttp);
    Assert.Equal(content, File.ReadAllBytes(viaHttp));
  }
}

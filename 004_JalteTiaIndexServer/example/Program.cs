// Example: a caller of the index-server client library, against the server URL given as the first
// argument (the stand-in that ./run-examples.sh starts).
using System;
using System.IO;
using System.Net;
using JalteTia.IndexServer;
using JalteTia.IndexServerFW;
using JalteTia.IndexServerFW.Content;
using JalteTia.IndexServerFW.MasterData;

class Program
{
  static void Main(string[] args)
  {
    string url = args[0];
    IXClient ix = new IXClient(url);
    // These values are read from the client before any login.
    Console.WriteLine("server " + ix.Version + " (" + ix.ImplVersion + "), interface " + ix.InterfaceVersion + ", stream " + ix.StreamVersion + ", time " + ix.ServerTime);

    try
    {
      // The wrong password makes login throw IOException; parseException takes the server's
      // message from the exception text, with null as ClientInfo because no session exists yet.
      ix.login(new ClientInfo(), "anna", "not-her-password", "example-pc", null);
    }
    catch (IOException e)
    {
      Console.WriteLine("wrong password refused: " + ix.ix.parseException(null, e.Message).message);
    }

    // The ClientInfo in the result holds the session and is passed to each later ix.ix call.
    LoginResult lr = ix.login(new ClientInfo(), "anna", "anna-secret", "example-pc", null);
    ClientInfo ci = lr.clientInfo;
    Console.WriteLine("logged in as " + lr.user.name + ", ticket lifetime " + lr.ticketLifetime + " s, constants " + (ix.getCONST(ci) != null));

    string[] ids = new string[2];
    for (int i = 0; i < 2; i++)
    {
      // createSord returns an unsaved entry; checkinSord stores it and returns the new id, kept as
      // a string for the later calls.
      Sord sord = ix.ix.createSord(ci, "1", "1", EditInfoC.mbSord).sord;
      sord.name = "Example invoice " + (i + 1);
      ids[i] = ix.ix.checkinSord(ci, sord, SordC.mbAll, LockC.NO).ToString();

      string file = Path.Combine(Path.GetTempPath(), "example-invoice-" + (i + 1) + ".txt");
      File.WriteAllText(file, "Invoice " + (i + 1) + ": 100 units at 4.50 EUR");
      // Upload takes three steps in this order: checkinDocBegin returns the document with an
      // upload URL per version, upload sends the file there and its result goes back into the
      // version, and checkinDocEnd completes it, filling id and size.
      Document doc = new Document { objId = ids[i], docs = new[] { new DocVersion { ext = "txt", contentType = "text/plain", version = "1" } } };
      doc = ix.ix.checkinDocBegin(ci, doc);
      doc.docs[0].uploadResult = ix.upload(doc.docs[0].url, file);
      doc = ix.ix.checkinDocEnd(ci, null, null, doc, LockC.NO);
      Console.WriteLine("checked in entry " + ids[i] + " '" + sord.name + "' with document " + doc.docs[0].id + " (" + doc.docs[0].size + " bytes)");
    }

    FindInfo findInfo = new FindInfo { findByIndex = new FindByIndex { name = "Example invoice*" } };
    // A page size of 1 puts each hit on its own page, so findNextSords is exercised.
    FindResult page = ix.ix.findFirstSords(ci, findInfo, 1, SordC.mbAll);
    // idx counts the hits seen so far and is the start index of the next page; the loop ends when
    // moreResults is false, and findClose then releases the search by its searchId.
    for (int idx = 0; ; )
    {
      foreach (Sord hit in page.sords) Console.WriteLine("found on page " + (idx + 1) + ": " + hit.id + " " + hit.name);
      idx += page.sords.Length;
      if (!page.moreResults) break;
      page = ix.ix.findNextSords(ci, page.searchId, idx, 1, SordC.mbAll);
    }
    ix.ix.findClose(ci, page.searchId);

    EditInfo ed = ix.ix.checkoutDoc(ci, ids[0], null, EditInfoC.mbSord, LockC.NO);
    string copy = Path.Combine(Path.GetTempPath(), "example-download.txt");
    ix.download(ed.document.docs[0].url, copy);
    Console.WriteLine("checked out '" + ed.sord.name + "', downloaded: " + File.ReadAllText(copy));
    // The second download into copy passes two numbers as a byte range, which the output labels as
    // bytes 11 to 19.
    ix.download(ed.document.docs[0].url, 11, 9, copy);
    Console.WriteLine("bytes 11 to 19: " + File.ReadAllText(copy));

    ix.ix.deleteSord(ci, "1", ids[1], LockC.NO, new DeleteOptions());
    try
    {
      // After deleteSord, checkoutSord on the same id throws IOException, whose message
      // parseException turns into the server's text.
      ix.ix.checkoutSord(ci, ids[1], EditInfoC.mbSord, LockC.NO);
    }
    catch (IOException e)
    {
      Console.WriteLine("deleted entry " + ids[1] + ": " + ix.ix.parseException(ci, e.Message).message);
    }

    ix.logout(ci);
    Console.WriteLine("logged out");

    IXConnFactory factory = new IXConnFactory(url, "example", "1.0");
    // Because the session options are no longer empty, InternalCreate sends them with
    // setSessionOptions right after login.
    factory.SessionOptions["START_DOC_MASK"] = "1";
    IXConnection conn = factory.Create("anna", "anna-secret", "example-pc", null);
    Console.WriteLine("connection for " + conn.ConnProperties["user"] + ", ticket " + conn.Login.ci.ticket);
    // The stand-in ends every session on ?cmd=expire, as a server does when tickets run out.
    Console.WriteLine("stand-in: " + new WebClient().DownloadString(url + "?cmd=expire").Trim());
    Console.WriteLine("after expiry: entry " + ids[0] + " is '" + conn.Ix.checkoutSord(ids[0], EditInfoC.mbSord, LockC.NO).sord.name
      + "', logged in again " + conn.Login.getLoginCount() + " time(s), ticket " + conn.Login.ci.ticket);
    conn.Close();

    // FWConnFactory wraps each connection IXConnFactory makes in an FWConnection, so the cast
    // holds.
    FWConnection fw = (FWConnection)new FWConnFactory(url, "example", "1.0").Create("anna", "anna-secret", "example-pc", null);
    FWColorCache colors = new FWColorCache(fw.MasterData, 300);
    Console.WriteLine("colour 1: " + colors.ColorById(1).Name + " #" + colors.ColorById(1).RGB.ToString("X6") + ", colour 9 falls back to " + colors.ColorById(9).Name);
    FWKeywordList cities = new FWKeywordListCache(fw.MasterData, 300).TryGetValue("CITIES");
    Console.WriteLine("keywords starting with 'b': " + string.Join(", ", cities.Find("b").ConvertAll(k => k.Text)));
    Sord entry = fw.Ix.checkoutSord(ids[0], EditInfoC.mbSord, LockC.NO).sord;
    new FWAclItemList(entry).AddUser(lr.user, 1 | 2).AddGroup(new UserInfo { id = 9, name = "Accounting" }, 1);
    fw.Ix.checkinSord(entry, SordC.mbAll, LockC.NO);
    // The entry is read again, so Remove works on the stored ACL; that change is printed but not
    // checked in.
    entry = fw.Ix.checkoutSord(ids[0], EditInfoC.mbSord, LockC.NO).sord;
    new FWAclItemList(entry).Remove(lr.user.id, 1, 2);
    Console.WriteLine("ACL of entry " + ids[0] + ": " + string.Join(", ", Array.ConvertAll(entry.aclItems, a => a.name + "=" + a.access)));
    // Close logs the framework connection out.
    fw.Close();
  }
}

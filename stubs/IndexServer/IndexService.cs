// STAND-IN: the in-memory side of the index server stand-in (see IndexServer.cs). Only the
// IXServicePortIF members that the library's jobs call are here; ServicePortProxy routes calls to
// them by name and refuses the rest. Entries, documents and sessions live in memory.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Security.Cryptography;
using System.Text;
using System.Text.RegularExpressions;
using JalteTia.IndexServer;

namespace Stubs.IndexServer
{
  /// <summary>Serves IXServicePortIF calls with the same-named public methods of a target object.</summary>
  public class ServicePortProxy : RealProxy
  {
    private readonly object target;

    public ServicePortProxy(object target) : base(typeof(IXServicePortIF))
    {
      this.target = target;
    }

    public override IMessage Invoke(IMessage msg)
    {
      IMethodCallMessage call = (IMethodCallMessage)msg;
      try
      {
        MethodInfo method = target.GetType().GetMethod(call.MethodName);
        if (method == null) throw new NotSupportedException("[PELRIRIO:5000] The stand-in does not serve " + call.MethodName);
        object ret;
        lock (target) ret = method.Invoke(target, call.Args);
        return new ReturnMessage(ret, null, 0, call.LogicalCallContext, call);
      }
      catch (TargetInvocationException e) { return new ReturnMessage(e.InnerException, call); }
      catch (Exception e) { return new ReturnMessage(e, call); }
    }
  }

  public class IndexService
  {
    public const string SESSION_EXPIRED = "[PELRIRIO:2001]";

    class Session
    {
      public LoginResult lr;
      public DateTime expires;
      public SessionOptions options;
      public Dictionary<string, string> cryptPasswords = new Dictionary<string, string>();
    }

    private readonly Dictionary<string, string> settings;
    private readonly string baseUrl;
    private readonly int ticketLifetime;
    private readonly RSACryptoServiceProvider rsa = new RSACryptoServiceProvider(1024);
    private readonly Dictionary<string, Session> sessions = new Dictionary<string, Session>();
    private readonly SortedDictionary<int, Sord> sords = new SortedDictionary<int, Sord>();
    private readonly Dictionary<string, byte[]> uploads = new Dictionary<string, byte[]>();
    private readonly Dictionary<int, byte[]> contents = new Dictionary<int, byte[]>();
    private readonly Dictionary<string, List<Sord>> searches = new Dictionary<string, List<Sord>>();
    private readonly Dictionary<string, KeywordList> keywordLists = new Dictionary<string, KeywordList>();
    private readonly Dictionary<string, int> counters = new Dictionary<string, int>();
    private int nextId = 2, nextDocId = 1, nextUpload = 1;

    public IndexService(Dictionary<string, string> settings, string baseUrl)
    {
      this.settings = settings;
      this.baseUrl = baseUrl;
      string lifetime;
      ticketLifetime = settings.TryGetValue("ticketLifetime", out lifetime) ? int.Parse(lifetime) : 600;
      foreach (string key in settings.Keys.Where(k => k.StartsWith("kwlist.")))
      {
        string id = key.Substring(7);
        string[] words = settings[key].Split('|');
        keywordLists[id] = new KeywordList { id = id, lockId = -1, children = words.Select((w, i) => new Keyword { id = id + "." + i, text = w, enabled = true }).ToArray() };
      }
      foreach (string key in settings.Keys.Where(k => k.StartsWith("counter.")))
        counters[key.Substring(8)] = int.Parse(settings[key]);
      sords[1] = new Sord { id = 1, guid = "(" + Guid.NewGuid().ToString().ToUpper() + ")", name = "Archive", parentId = 0, type = 1 };
    }

    static Exception Error(int code, string text)
    {
      return new Exception("[PELRIRIO:" + code + "] " + text);
    }

    public int ExpireSessions()
    {
      lock (this)
      {
        int n = sessions.Count;
        sessions.Clear();
        return n;
      }
    }

    Session Check(ClientInfo ci)
    {
      Session s;
      if (ci == null || ci.ticket == null || !sessions.TryGetValue(ci.ticket, out s) || s.expires < DateTime.Now)
      {
        if (ci != null && ci.ticket != null) sessions.Remove(ci.ticket);
        throw Error(2001, "Session expired or unknown, ticket=" + (ci == null ? null : ci.ticket));
      }
      s.expires = DateTime.Now.AddSeconds(ticketLifetime);
      return s;
    }

    string Decrypt(string pwd)
    {
      if (pwd == null || !pwd.StartsWith("##RSA##")) return pwd;
      return Encoding.UTF8.GetString(rsa.Decrypt(Convert.FromBase64String(pwd.Substring(7)), false));
    }

    UserInfo Authenticate(string userName, string userPwd)
    {
      string pwd;
      if (userName == null || !settings.TryGetValue("user." + userName, out pwd) || pwd != Decrypt(userPwd))
        throw Error(5023, "Wrong user name or password, user=" + userName);
      return UserOf(userName);
    }

    UserInfo UserOf(string userName)
    {
      List<string> names = settings.Keys.Where(k => k.StartsWith("user.")).ToList();
      int id = names.IndexOf("user." + userName);
      if (id < 0) throw Error(5024, "Unknown user " + userName);
      return new UserInfo { id = id, name = userName };
    }

    LoginResult NewSession(ClientInfo ci, UserInfo user)
    {
      ClientInfo sci = new ClientInfo { ticket = Guid.NewGuid().ToString("N"), language = ci.language, country = ci.country, timeZone = ci.timeZone, options = ci.options };
      LoginResult lr = new LoginResult { clientInfo = sci, ticketLifetime = ticketLifetime, user = user };
      sessions[sci.ticket] = new Session { lr = lr, expires = DateTime.Now.AddSeconds(ticketLifetime) };
      return lr;
    }

    public LoginResult login(ClientInfo ci, string userName, string userPwd, string clientComputer, string runAsUser)
    {
      if (userName == "PUBLIC_ENCR_KEY")
      {
        RSAParameters key = rsa.ExportParameters(false);
        return new LoginResult { clientInfo = new ClientInfo { ticket = Convert.ToBase64String(key.Modulus) + " " + Convert.ToBase64String(key.Exponent) } };
      }
      UserInfo user = Authenticate(userName, userPwd);
      if (!string.IsNullOrEmpty(runAsUser) && runAsUser != userName)
      {
        if (!settings.ContainsKey("admin." + userName)) throw Error(5025, userName + " may not run as " + runAsUser);
        user = UserOf(runAsUser);
      }
      return NewSession(ci, user);
    }

    public LoginResult loginAdmin(ClientInfo ci, string userName, string userPwd, string clientComputer, string reportAsUser)
    {
      Authenticate(userName, userPwd);
      if (!settings.ContainsKey("admin." + userName)) throw Error(5025, userName + " is no administrator");
      return NewSession(ci, UserOf(reportAsUser));
    }

    /// <summary>Single sign-on: a session for the user this machine runs as (the answer of .../ixlogin).</summary>
    public LoginResult LoginSso(ClientInfo ci)
    {
      // No credentials are exchanged or checked here. Every caller becomes the account this
      // process runs as, always with user id 1000. A real single sign-on login instead establishes
      // the caller's identity from what the client sends.
      lock (this) return NewSession(ci, new UserInfo { id = 1000, name = Environment.UserName });
    }

    public void setSessionOptions(ClientInfo ci, SessionOptions opts) { Check(ci).options = opts; }

    public SessionOptions getSessionOptions(ClientInfo ci) { return Check(ci).options ?? new SessionOptions { options = new KeyValue[0] }; }

    public void provideCryptPassword(ClientInfo ci, string encryptionSet, string pwd) { Check(ci).cryptPasswords[encryptionSet] = Decrypt(pwd); }

    public void alive(ClientInfo ci) { Check(ci); }

    public void logout(ClientInfo ci)
    {
      Check(ci);
      sessions.Remove(ci.ticket);
    }

    public IXExceptionData parseException(ClientInfo ci, string exceptionString)
    {
      Match m = Regex.Match(exceptionString ?? "", @"\[PELRIRIO:(\d+)\]\s*([^\r\n]*)");
      if (!m.Success) return new IXExceptionData { message = exceptionString, details = exceptionString };
      return new IXExceptionData { exceptionType = int.Parse(m.Groups[1].Value), message = m.Groups[2].Value, details = exceptionString };
    }

    public IXServicePortC getConstants(ClientInfo ci)
    {
      Check(ci);
      IXServicePortC c = new IXServicePortC();
      // Every public instance field gets a freshly constructed default object. The constants
      // handed out therefore carry only the defaults of their types, not the values a real server
      // fills in.
      foreach (FieldInfo f in typeof(IXServicePortC).GetFields(BindingFlags.Public | BindingFlags.Instance))
        f.SetValue(c, Activator.CreateInstance(f.FieldType));
      return c;
    }

    Sord Find(string objId)
    {
      Sord s = null;
      int id;
      if (objId != null && objId.StartsWith("(")) s = sords.Values.FirstOrDefault(x => x.guid == objId);
      else if (int.TryParse(objId, out id)) sords.TryGetValue(id, out s);
      if (s == null) throw Error(5007, "Entry not found, objId=" + objId);
      return s;
    }

    public EditInfo createSord(ClientInfo ci, string parentId, string maskId, EditInfoZ editInfoZ)
    {
      Session s = Check(ci);
      Sord parent = Find(parentId ?? "1");
      MaskName[] masks = settings.Keys.Where(k => k.StartsWith("mask.")).Select(k => Mask(int.Parse(k.Substring(5)), settings[k])).ToArray();
      int maskNo = string.IsNullOrEmpty(maskId) ? 0 : int.Parse(maskId);
      MaskName mask = masks.FirstOrDefault(m => m.id == maskNo);
      if (mask == null) throw Error(5008, "Unknown mask " + maskId);
      EditInfo ei = new EditInfo();
      ei.sord = new Sord { id = -1, parentId = parent.id, mask = mask.id, maskName = mask.name, name = "", aclItems = new AclItem[0], objKeys = new ObjKey[0], ownerId = s.lr.user.id, ownerName = s.lr.user.name, type = 254 };
      if (editInfoZ != null && (editInfoZ.bset & EditInfoC.mbMaskNames) != 0)
        ei.maskNames = masks;
      return ei;
    }

    static MaskName Mask(int id, string setting)
    {
      string[] parts = setting.Split('|');
      string flags = parts.Length > 1 ? parts[1] : "";
      return new MaskName { id = id, name = parts[0], documentMask = flags.Contains("D"), folderMask = flags.Contains("F"), searchMask = flags.Contains("S") };
    }

    public int checkinSord(ClientInfo ci, Sord sord, SordZ sordZ, LockZ unlockZ)
    {
      Session s = Check(ci);
      if (sord.id <= 0)
      {
        Find(sord.parentId.ToString());
        sord.id = nextId++;
        sord.guid = "(" + Guid.NewGuid().ToString().ToUpper() + ")";
        sord.IDateIso = DateTime.Now.ToString("yyyyMMddHHmmss");
        sord.ownerId = s.lr.user.id;
        sord.ownerName = s.lr.user.name;
      }
      else
      {
        Sord old = Find(sord.id.ToString());
        sord.guid = old.guid;
        sord.IDateIso = old.IDateIso;
        sord.doc = old.doc;
        sord.docVersion = old.docVersion;
      }
      sord.TStamp = DateTime.Now.ToString("yyyy.MM.dd.HH.mm.ss");
      sords[sord.id] = sord;
      return sord.id;
    }

    public EditInfo checkoutSord(ClientInfo ci, string objId, EditInfoZ editInfoZ, LockZ lockZ)
    {
      // editInfoZ and lockZ are ignored: the whole stored entry comes back and no lock is set. A
      // real server returns the members that editInfoZ selects and locks as lockZ asks.
      Check(ci);
      return new EditInfo { sord = Find(objId) };
    }

    public bool deleteSord(ClientInfo ci, string parentId, string objId, LockZ unlockZ, DeleteOptions deleteOptions)
    {
      Check(ci);
      Sord sord = Find(objId);
      if (sord.id == 1 || sords.Values.Any(x => x.parentId == sord.id)) throw Error(5009, "Entry has children or is the archive, objId=" + objId);
      sords.Remove(sord.id);
      contents.Remove(sord.doc);
      return true;
    }

    static bool Matches(string pattern, string value)
    {
      if (string.IsNullOrEmpty(pattern)) return true;
      string regex = "^" + Regex.Escape(pattern).Replace("\\*", ".*") + "$";
      return Regex.IsMatch(value ?? "", regex, RegexOptions.IgnoreCase);
    }

    public FindResult findFirstSords(ClientInfo ci, FindInfo findInfo, int max, SordZ sordZ)
    {
      Check(ci);
      string name = findInfo.findByIndex == null ? null : findInfo.findByIndex.name;
      string parent = findInfo.findChildren == null ? null : findInfo.findChildren.parentId;
      List<Sord> hits = sords.Values.Where(x => x.id != 1 && Matches(name, x.name) && (parent == null || Find(parent).id == x.parentId)).ToList();
      string searchId = Guid.NewGuid().ToString("N");
      searches[searchId] = hits;
      return findNextSords(ci, searchId, 0, max, sordZ);
    }

    public FindResult findNextSords(ClientInfo ci, string searchId, int idx, int max, SordZ sordZ)
    {
      Check(ci);
      List<Sord> hits;
      if (!searches.TryGetValue(searchId ?? "", out hits)) throw Error(5011, "Unknown search " + searchId);
      Sord[] page = hits.Skip(idx).Take(max).ToArray();
      return new FindResult { searchId = searchId, sords = page, count = page.Length, moreResults = idx + page.Length < hits.Count };
    }

    public void findClose(ClientInfo ci, string searchId)
    {
      Check(ci);
      searches.Remove(searchId ?? "");
    }

    public Document checkinDocBegin(ClientInfo ci, Document document)
    {
      Check(ci);
      foreach (DocVersion dv in document.docs ?? new DocVersion[0])
      {
        string id = (nextUpload++).ToString();
        uploads[id] = null;
        dv.url = baseUrl + "/upload?id=" + id;
      }
      return document;
    }

    /// <summary>Stores an upload's content; the answer is the upload result that checkinDocEnd takes.</summary>
    public byte[] Upload(string id, byte[] content)
    {
      lock (this)
      {
        if (id == null || !uploads.ContainsKey(id)) return null;
        uploads[id] = content;
        return Encoding.ASCII.GetBytes(id);
      }
    }

    public byte[] Download(string id, long offset, long length)
    {
      lock (this)
      {
        int docId;
        byte[] content;
        if (!int.TryParse(id, out docId) || !contents.TryGetValue(docId, out content)) return null;
        offset = Math.Min(offset, content.Length);
        long n = length < 0 ? content.Length - offset : Math.Min(length, content.Length - offset);
        byte[] part = new byte[n];
        Array.Copy(content, offset, part, 0, n);
        return part;
      }
    }

    public Document checkinDocEnd(ClientInfo ci, Sord sord, SordZ sordZ, Document document, LockZ unlockZ)
    {
      Session s = Check(ci);
      if (sord != null) document.objId = checkinSord(ci, sord, sordZ, unlockZ).ToString();
      Sord entry = Find(document.objId);
      DocVersion dv = document.docs[0];
      byte[] content;
      if (dv.uploadResult == null || !uploads.TryGetValue(dv.uploadResult, out content) || content == null)
        throw Error(5010, "No uploaded content for " + dv.uploadResult);
      uploads.Remove(dv.uploadResult);
      contents.Remove(entry.doc);
      dv.id = nextDocId++;
      dv.size = content.Length;
      dv.md5 = BitConverter.ToString(MD5.Create().ComputeHash(content)).Replace("-", "");
      dv.createDateIso = DateTime.Now.ToString("yyyyMMddHHmmss");
      dv.ownerId = s.lr.user.id;
      dv.ownerName = s.lr.user.name;
      dv.url = baseUrl + "/download?id=" + dv.id;
      string root;
      if (settings.TryGetValue("documentRoot", out root) && root.Length != 0)
      {
        dv.physPath = dv.id + "." + dv.ext;
        System.IO.File.WriteAllBytes(System.IO.Path.Combine(root, dv.physPath), content);
      }
      contents[dv.id] = content;
      entry.doc = dv.id;
      entry.docVersion = dv;
      return new Document { objId = entry.id.ToString(), docs = new[] { dv } };
    }

    public EditInfo checkoutDoc(ClientInfo ci, string objId, string docId, EditInfoZ editInfoZ, LockZ lockZ)
    {
      Check(ci);
      Sord entry = Find(objId);
      DocVersion[] docs = entry.docVersion == null ? new DocVersion[0] : new[] { entry.docVersion };
      return new EditInfo { sord = entry, document = new Document { objId = entry.id.ToString(), docs = docs } };
    }

    public ColorData[] checkoutColors(ClientInfo ci, LockZ lockZ)
    {
      Check(ci);
      return settings.Keys.Where(k => k.StartsWith("color.")).Select(k => new ColorData { id = int.Parse(k.Substring(6)), name = settings[k].Split('|')[0], RGB = int.Parse(settings[k].Split('|')[1]) }).ToArray();
    }

    public CounterInfo[] checkoutCounters(ClientInfo ci, string[] counterNames, bool incrementCounters, LockZ lockZ)
    {
      Check(ci);
      List<CounterInfo> result = new List<CounterInfo>();
      foreach (string name in counterNames ?? counters.Keys.ToArray())
      {
        if (!counters.ContainsKey(name)) throw Error(5040, "Unknown counter " + name);
        result.Add(new CounterInfo { name = name, value = counters[name] });
        if (incrementCounters) counters[name]++;
      }
      return result.ToArray();
    }

    KeywordList KeywordListFor(Session s, string id, LockZ lockZ)
    {
      KeywordList list;
      if (id == null || !keywordLists.TryGetValue(id, out list)) throw Error(5050, "Unknown keyword list " + id);
      if (lockZ != null && lockZ.bset != LockC.NO.bset)
      {
        if (lockZ.bset == LockC.IF_FREE.bset && list.lockId >= 0 && list.lockId != s.lr.user.id)
          throw Error(5051, "Keyword list " + id + " is locked by " + list.userName);
        list.lockId = s.lr.user.id;
        list.userName = s.lr.user.name;
      }
      return list;
    }

    public KeywordList checkoutKeywordList(ClientInfo ci, string kwid, KeywordZ keywordZ, int max, LockZ lockZ)
    {
      return KeywordListFor(Check(ci), kwid, lockZ);
    }

    public Keyword[] checkoutKeywords(ClientInfo ci, string[] kwids, KeywordZ keywordZ, int max, LockZ lockZ)
    {
      Session s = Check(ci);
      return kwids.Select(id => KeywordListFor(s, id, lockZ)).Select(l => new Keyword { id = l.id, text = l.id, children = l.children }).ToArray();
    }

    /// <summary>Stores the children of each list given (none: only the lock changes) and releases its lock as unlockZ says.</summary>
    public void checkinKeywords(ClientInfo ci, Keyword[] kws, LockZ unlockZ)
    {
      Session s = Check(ci);
      foreach (Keyword kw in kws)
      {
        KeywordList list = KeywordListFor(s, kw.id, null);
        bool mine = list.lockId < 0 || list.lockId == s.lr.user.id;
        if (!mine && (kw.children != null || unlockZ == null || unlockZ.bset != LockC.YES.bset))
          throw Error(5051, "Keyword list " + list.id + " is locked by " + list.userName);
        if (kw.children != null) list.children = kw.children;
        if (unlockZ != null && unlockZ.bset != LockC.NO.bset)
        {
          list.lockId = -1;
          list.userName = null;
        }
      }
    }

    public LoginResult getSessionFromTicket(ClientInfo ci, int options)
    {
      return Check(ci).lr;
    }
  }
}

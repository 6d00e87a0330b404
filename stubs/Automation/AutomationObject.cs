// STAND-IN: a managed replacement for the desktop client's COM automation object, which can't be had
// here (no COM). It has only the members the ZENDEVEX.COM.ELO example and tests call through CELO, and
// keeps an archive of entries in memory: log in, prepare an entry, set its short name, index and
// attributes, save it, read it back, delete it.
using System.Collections.Generic;

namespace Stubs.Automation
{
  public class AutomationObject
  {
    private class Entry
    {
      public string Short = "";
      public string Index = "";
      public Dictionary<int, string> Attribs = new Dictionary<int, string>();
    }

    private readonly Dictionary<int, Entry> entries = new Dictionary<int, Entry>();
    private readonly Dictionary<string, string> users;
    private readonly Dictionary<string, int> userIds = new Dictionary<string, int>();
    private string archive = "";
    private int activeUser = -1;
    private int nextId = 1;
    private int preparedId;
    private Entry prepared;

    public AutomationObject(Dictionary<string, string> users)
    {
      this.users = users;
      foreach (string name in users.Keys) userIds[name] = userIds.Count;
    }

    /// <returns>1 when logged in, -1 for an unknown user or a wrong password.</returns>
    public int Login(string UserName, string Password, string ArchiveName)
    {
      string pwd;
      if (!users.TryGetValue(UserName, out pwd) || pwd != Password) return -1;
      activeUser = userIds[UserName];
      archive = ArchiveName;
      return 1;
    }

    public int ActiveUserId { get { return activeUser; } }

    public string GetArcName() { return archive; }

    /// <returns>1 when the entry is prepared (ObjectId 0: a new one), -1 for an unknown id, -2 when not logged in.</returns>
    public int PrepareObjectEx(int ObjectId, int ObjType, int MaskNo)
    {
      if (activeUser < 0) return -2;
      Entry found;
      if (ObjectId == 0) found = new Entry();
      else if (!entries.TryGetValue(ObjectId, out found)) return -1;
      preparedId = ObjectId;
      prepared = found;
      return 1;
    }

    public string ObjShort
    {
      get { return prepared == null ? "" : prepared.Short; }
      set { if (prepared != null) prepared.Short = value; }
    }

    public string ObjIndex
    {
      get { return prepared == null ? "" : prepared.Index; }
      set { if (prepared != null) prepared.Index = value; }
    }

    public int SetObjAttrib(int AttribNo, string AttribText)
    {
      if (prepared == null) return -1;
      prepared.Attribs[AttribNo] = AttribText;
      return 1;
    }

    public string GetObjAttrib(int AttribNo)
    {
      string value;
      return prepared != null && prepared.Attribs.TryGetValue(AttribNo, out value) ? value : "";
    }

    /// <returns>the id of the saved entry, or -1 when nothing is prepared.</returns>
    public int SaveObject(int iMode)
    {
      if (prepared == null) return -1;
      if (preparedId == 0) preparedId = nextId++;
      entries[preparedId] = prepared;
      return preparedId;
    }

    public string GetEntryName(int ObjId)
    {
      Entry entry;
      return entries.TryGetValue(ObjId, out entry) ? entry.Short : "";
    }

    public int DeleteObj(int iObjId)
    {
      return entries.Remove(iObjId) ? 1 : -1;
    }
  }
}

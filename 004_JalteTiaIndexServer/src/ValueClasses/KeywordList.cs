/*
 * Heads a keyword tree with its root children array plus id, guid, lock, user, deleted and stamp
 * fields.
 */
namespace JalteTia.IndexServer
{
  public class KeywordList : ValueClass
  {
    public Keyword[] children;
    public bool deleted;
    public string guid;
    public string id;
    public int lockId;
    public string tStamp;
    public int userId;
    public string userName;
  }
}

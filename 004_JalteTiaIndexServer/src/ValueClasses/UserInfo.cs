/*
 * Describes a user or group: id, guid, name, desc, flags, parent and superior ids, group and key
 * int arrays, user props, sessions, a pwd string and a last login string, all unset by default.
 */
namespace JalteTia.IndexServer
{
  public class UserInfo : ValueClass
  {
    public string desc;
    public int flags;
    public int flags2;
    public int[] groupList;
    public string guid;
    public int id;
    public int[] keylist;
    public string lastLoginIso;
    public string name;
    public int parent;
    public string pwd;
    public SessionInfo[] sessions;
    public int superiorId;
    public string tStamp;
    public int type;
    public string[] userProps;
  }
}

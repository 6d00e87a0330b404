/*
 * Describes a whole workflow: id, guid and name, owner, lock and ACL fields, the object it runs
 * on, template id and name, start and completion dates, a priority and time-limit data with
 * escalations, plus a WFNode array and a WFNodeMatrix of associations that together form its
 * graph, and nested WFTypeZ and WFVersion objects.
 */
namespace JalteTia.IndexServer
{
  public class WFDiagram : ValueClass
  {
    public int access;
    public string acl;
    public AclItem[] aclItems;
    public string completionDateIso;
    public bool deleted;
    public int flags;
    public string guid;
    public int id;
    public int lockId;
    public string lockName;
    /// <summary>
    /// matrix holds WFNodeAssoc edges that refer to nodes by int id; the ids are not checked here
    /// against the nodes array.
    /// </summary>
    public WFNodeMatrix matrix;
    public string name;
    public WFNode[] nodes;
    public string objId;
    public string objName;
    public int objType;
    public bool overTimeLimit;
    public int ownerId;
    public string ownerName;
    public int prio;
    public string processOnServerId;
    public string startDateIso;
    public int templateId;
    public string templateName;
    public int timeLimit;
    public WFTimeLimit[] timeLimitEscalations;
    public string timeLimitIso;
    public int timeLimitUserId;
    public string timeLimitUserName;
    public string tStamp;
    public WFTypeZ type;
    public WFVersion version;
  }
}

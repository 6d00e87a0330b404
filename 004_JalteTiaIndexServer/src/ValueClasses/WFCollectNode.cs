/*
 * Describes one workflow node as a task entry: node and flow ids and names, flow status, the
 * object it belongs to, the user, design department and workflow owner as id plus name pairs,
 * activation, use, completion, delay and terminate dates as Iso-named strings, a priority, an
 * active flag and a time limit given as an int, an Iso string, a responsible user and a
 * WFTimeLimit escalation array.
 */
namespace JalteTia.IndexServer
{
  public class WFCollectNode : ValueClass
  {
    public string activateDateIso;
    public bool active;
    public string completionDateIso;
    public int designDepartmentId;
    public string designDepartmentName;
    public int flowId;
    public string flowName;
    public string flowStatus;
    public string inUseDateIso;
    public string nodeComment;
    public int nodeId;
    public string nodeName;
    public string objGuid;
    public int objId;
    public string objName;
    public int objType;
    public bool overTimeLimit;
    public int prio;
    public string terminateDateIso;
    public int timeLimit;
    public WFTimeLimit[] timeLimitEscalations;
    public string timeLimitIso;
    public int timeLimitUserId;
    public string timeLimitUserName;
    public string userDelayDateIso;
    public int userId;
    public string userName;
    public int workflowOwnerId;
    public string workflowOwnerName;
  }
}

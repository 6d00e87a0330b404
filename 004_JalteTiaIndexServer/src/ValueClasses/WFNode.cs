/*
 * Holds one workflow node's settings: id, name, type, flags, tag and position, the assigned user,
 * enter, exit, delay and in-use dates as Iso-named strings, script and object-key name arrays,
 * onEnter and onExit strings, a yesNoCondition, a done count to exit and time-limit data.
 */
namespace JalteTia.IndexServer
{
  public class WFNode : ValueClass
  {
    public bool allowActivate;
    public string comment;
    public string delayDateIso;
    public int delayDays;
    public int department2;
    public int designDepartment;
    public string enterDateIso;
    public string exitDateIso;
    public int flags;
    public string formSpec;
    public string iconId;
    public int id;
    public string inUseDateIso;
    public int isNext;
    public int moveCyclePosX;
    public string name;
    public int nbOfDonesToExit;
    public string[] objKeyNames;
    public string onEnter;
    public string onExit;
    public bool overTimeLimit;
    public int posX;
    public int posY;
    public string processOnServerId;
    public string[] scriptNames;
    public int tag;
    public int timeLimit;
    /// <summary>
    /// Each WFTimeLimit entry carries its own limit, Iso string, user and overTimeLimit flag,
    /// separate from the node-level time-limit fields.
    /// </summary>
    public WFTimeLimit[] timeLimitEscalations;
    public string timeLimitIso;
    public int type;
    public string userDelayDateIso;
    public int userId;
    public string userName;
    public string userTerminate;
    public string yesNoCondition;
  }
}

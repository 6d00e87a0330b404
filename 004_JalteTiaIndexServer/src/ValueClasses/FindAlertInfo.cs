/*
 * Holds alert search criteria: id and time strings plus seven incl bool flags, all false until
 * they are set.
 */
namespace JalteTia.IndexServer
{
  public class FindAlertInfo
  {
    public string destId;
    public bool inclAlam;
    public bool inclAll;
    public bool inclInTray;
    public bool inclOthers;
    public bool inclReminder;
    public bool inclSubs;
    public bool inclWorkFlow;
    public string objId;
    public string sourceId;
    public string timeIso;
  }
}

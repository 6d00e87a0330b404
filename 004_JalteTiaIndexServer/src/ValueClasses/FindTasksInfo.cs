/*
 * Holds task search filters: lowestPriority and highestPriority, ISO start and end dates, six incl
 * flags and overTimeLimit. sortOrder is a UserTaskSortOrderZ object that stays null until set.
 */
namespace JalteTia.IndexServer
{
  public class FindTasksInfo : ValueClass
  {
    public string endDateIso;
    public int highestPriority;
    public bool inclActivities;
    public bool inclDeputy;
    public bool inclGroup;
    public bool inclOverTimeForSuperior;
    public bool inclReminders;
    public bool inclWorkflows;
    public int lowestPriority;
    public string objId;
    public bool overTimeLimit;
    public UserTaskSortOrderZ sortOrder;
    public string startDateIso;
  }
}

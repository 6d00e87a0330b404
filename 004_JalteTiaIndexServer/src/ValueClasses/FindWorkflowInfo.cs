/*
 * Holds workflow search filters: name, template, object id, three user id arrays, ISO dates, a
 * type object and two bool flags.
 */
namespace JalteTia.IndexServer
{
  public class FindWorkflowInfo : ValueClass
  {
    public string[] activeUserIds;
    public string completionDateIso;
    public bool inclDeleted;
    public string name;
    public string objId;
    public bool overTimeLimit;
    public string[] ownerIds;
    public string startDateIso;
    public string templateId;
    public WFTypeZ type;
    public string[] userIds;
  }
}

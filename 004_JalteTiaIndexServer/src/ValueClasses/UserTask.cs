/*
 * Groups an Activity, a Reminder and a WFCollectNode as one task.
 */
namespace JalteTia.IndexServer
{
  public class UserTask : ValueClass
  {
    public Activity activity;
    public Reminder reminder;
    public WFCollectNode wfNode;
  }
}

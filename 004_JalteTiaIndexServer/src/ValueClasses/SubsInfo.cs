/*
 * Links a user to a subs entry, each as id plus name, with active and inheritRights flags.
 */
namespace JalteTia.IndexServer
{
  public class SubsInfo : ValueClass
  {
    public bool active;
    public bool inheritRights;
    public int subsId;
    public string subsName;
    public int userId;
    public string userName;
  }
}

/*
 * Holds an int for each string field of ActivityProject, named ln plus that field.
 */
namespace JalteTia.IndexServer
{
  public class ActivityProjectDataC
  {
    public int lnOptValue;
    public int lnProject;
  }
}

/*
 * Holds a project name with two int fields, major and minor, and optValue.
 */
namespace JalteTia.IndexServer
{
  public class ActivityProject : ValueClass
  {
    public int major;
    public int minor;
    public string optValue;
    public string project;
  }
}

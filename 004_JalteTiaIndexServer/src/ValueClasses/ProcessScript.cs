/*
 * Names a script with a tag string and a processPostfix flag.
 */
namespace JalteTia.IndexServer
{
  public class ProcessScript : ValueClass
  {
    public string name;
    public bool processPostfix;
    public string tag;
  }
}

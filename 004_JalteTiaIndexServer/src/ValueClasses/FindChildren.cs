/*
 * Holds a parentId string, an int endLevel and a mainParent flag.
 */
namespace JalteTia.IndexServer
{
  public class FindChildren : ValueClass
  {
    public int endLevel;
    public bool mainParent;
    public string parentId;
  }
}

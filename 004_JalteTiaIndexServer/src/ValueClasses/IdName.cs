/*
 * Pairs a guid string and an int id with a name; unset fields stay null or 0.
 */
namespace JalteTia.IndexServer
{
  public class IdName : ValueClass
  {
    public string guid;
    public int id;
    public string name;
  }
}

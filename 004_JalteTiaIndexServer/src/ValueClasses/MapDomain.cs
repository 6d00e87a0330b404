/*
 * Names a map domain and flags whether it is copied and replicated.
 */
namespace JalteTia.IndexServer
{
  public class MapDomain : ValueClass
  {
    public bool copy;
    public string name;
    public bool replicate;
  }
}

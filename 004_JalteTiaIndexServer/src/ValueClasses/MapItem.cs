/*
 * Stores one map entry as id, key and value strings.
 */
namespace JalteTia.IndexServer
{
  public class MapItem : ValueClass
  {
    public string id;
    public string key;
    public string value;
  }
}

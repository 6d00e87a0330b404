/*
 * Ties an index key's id and name to an object, with its values as a string array.
 */
namespace JalteTia.IndexServer
{
  public class ObjKey : ValueClass
  {
    public string[] data;
    public int id;
    public string name;
    public int objId;
  }
}

/*
 * Stores one key value for an object as data, sdata and udata strings.
 */
namespace JalteTia.IndexServer
{
  public class ObjKeyData : ValueClass
  {
    public string data;
    public int id;
    public string name;
    public int objId;
    public string sdata;
    public string udata;
  }
}

/*
 * Carries map data: a domain name, ids, a KeyValue items array, lock fields and a stamp string.
 */
namespace JalteTia.IndexServer
{
  public class MapData : ValueClass
  {
    public string domainName;
    public string id;
    public KeyValue[] items;
    public int lockId;
    public string lockName;
    public int objId;
    public string TStamp;
  }
}

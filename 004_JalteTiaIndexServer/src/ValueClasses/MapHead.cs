/*
 * Heads a map entry with guid, id, object id, lock id and stamp.
 */
namespace JalteTia.IndexServer
{
  public class MapHead : ValueClass
  {
    public string guid;
    public string id;
    public int lockId;
    public int objId;
    public string TStamp;
  }
}

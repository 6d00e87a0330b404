/*
 * Links an object to a parent by int ids, with an ordinal, status, guid and stamp.
 */
namespace JalteTia.IndexServer
{
  public class Relation : ValueClass
  {
    public string guid;
    public int objId;
    public int ordinal;
    public int parentId;
    public int status;
    public string tStamp;
  }
}

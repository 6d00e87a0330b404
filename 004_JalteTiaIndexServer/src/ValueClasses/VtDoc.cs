/*
 * Links a document id to an object id, with an int code.
 */
namespace JalteTia.IndexServer
{
  public class VtDoc : ValueClass
  {
    public int code;
    public int docId;
    public int objId;
  }
}

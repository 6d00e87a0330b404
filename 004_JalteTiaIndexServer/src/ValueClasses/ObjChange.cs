/*
 * Records one object change: code, object id, two params, stamp and user.
 */
namespace JalteTia.IndexServer
{
  public class ObjChange : ValueClass
  {
    public int code;
    public string objId;
    public int param;
    public string param2;
    public string tStamp;
    public int user;
  }
}

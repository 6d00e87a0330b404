/*
 * Holds int fields lnObjId, lnParam2 and lnTStamp, zero until assigned.
 */
namespace JalteTia.IndexServer
{
  public class ObjChangeC
  {
    public int lnObjId;
    public int lnParam2;
    public int lnTStamp;
  }
}

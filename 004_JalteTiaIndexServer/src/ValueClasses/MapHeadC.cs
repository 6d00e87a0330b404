/*
 * Holds three int fields, lnGuid, lnId and lnTStamp, each zero by default.
 */
namespace JalteTia.IndexServer
{
  public class MapHeadC
  {
    public int lnGuid;
    public int lnId;
    public int lnTStamp;
  }
}

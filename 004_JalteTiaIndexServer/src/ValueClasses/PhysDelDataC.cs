/*
 * Holds two int fields, lnGuid and lnTStamp, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class PhysDelDataC
  {
    public int lnGuid;
    public int lnTStamp;
  }
}

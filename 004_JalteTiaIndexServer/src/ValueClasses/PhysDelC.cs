/*
 * Adds nothing to PhysDelDataC, inheriting lnGuid and lnTStamp.
 */
namespace JalteTia.IndexServer
{
  public class PhysDelC : PhysDelDataC
  {
  }
}

/*
 * Adds nothing to ObleVanOptDataC, inheriting lnRemark and lnValue.
 */
namespace JalteTia.IndexServer
{
  public class ObleVanOptC : ObleVanOptDataC
  {
  }
}

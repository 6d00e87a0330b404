/*
 * Holds two int fields, lnRemark and lnValue, zero by default.
 */
namespace JalteTia.IndexServer
{
  public class ObleVanOptDataC
  {
    public int lnRemark;
    public int lnValue;
  }
}

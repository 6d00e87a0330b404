/*
 * Holds one int field, lnStopword, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class ObleVanStopC
  {
    public int lnStopword;
  }
}

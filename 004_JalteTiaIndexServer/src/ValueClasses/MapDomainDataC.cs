/*
 * Holds one int field, lnName, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class MapDomainDataC
  {
    public int lnName;
  }
}

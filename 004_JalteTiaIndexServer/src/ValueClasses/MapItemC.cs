/*
 * Holds int fields lnId, lnKey and lnValue, zero until assigned.
 */
namespace JalteTia.IndexServer
{
  public class MapItemC
  {
    public int lnId;
    public int lnKey;
    public int lnValue;
  }
}

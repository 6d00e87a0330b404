/*
 * Holds int fields lnIxId, lnName and lnValue, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class RenmeRioDataC
  {
    public int lnIxId;
    public int lnName;
    public int lnValue;
  }
}

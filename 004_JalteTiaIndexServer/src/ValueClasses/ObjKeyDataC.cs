/*
 * Holds int fields lnData, lnName, lnSdata and lnUdata, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class ObjKeyDataC
  {
    public int lnData;
    public int lnName;
    public int lnSdata;
    public int lnUdata;
  }
}

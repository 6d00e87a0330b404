/*
 * Holds six int fields for history entries, from lnHistGuid to lnWorkStation, each zero by
 * default.
 */
namespace JalteTia.IndexServer
{
  public class ObjHistC
  {
    public int lnHistGuid;
    public int lnObjGuid;
    public int lnTimeStampLocal;
    public int lnTimeStampUTC;
    public int lnUserName;
    public int lnWorkStation;
  }
}

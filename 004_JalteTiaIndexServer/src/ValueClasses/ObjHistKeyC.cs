/*
 * Holds four int fields, lnHistGuid, lnKeyData, lnKeyDataDesc and lnKeyName, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class ObjHistKeyC
  {
    public int lnHistGuid;
    public int lnKeyData;
    public int lnKeyDataDesc;
    public int lnKeyName;
  }
}

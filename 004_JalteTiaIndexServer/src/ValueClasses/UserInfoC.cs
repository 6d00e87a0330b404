/*
 * Holds GUID_ADMINISTRATOR and GUID_EVERYONE_GROUP strings, null until set, and four int ln
 * fields.
 */
namespace JalteTia.IndexServer
{
  public class UserInfoC
  {
    public string GUID_ADMINISTRATOR;
    public string GUID_EVERYONE_GROUP;
    public int lnDesc;
    public int lnName;
    public int lnPwd;
    public int lnUserProp;
  }
}

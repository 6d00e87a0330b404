/*
 * Holds two int fields, lnKey and lnValue, zero by default.
 */
namespace JalteTia.IndexServer
{
  public class UserProfileDataC
  {
    public int lnKey;
    public int lnValue;
  }
}

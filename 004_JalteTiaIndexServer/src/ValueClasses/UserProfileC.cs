/*
 * Holds two int fields, lnKey and lnValue, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class UserProfileC
  {
    public int lnKey;
    public int lnValue;
  }
}

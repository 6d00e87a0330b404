/*
 * Stores one profile entry as key and value strings for an int user.
 */
namespace JalteTia.IndexServer
{
  public class UserProfileData : ValueClass
  {
    public string key;
    public int user;
    public string value;
  }
}

/*
 * Returns a login's ClientInfo, UserInfo and an int ticketLifetime together.
 */
namespace JalteTia.IndexServer
{
  public class LoginResult : ValueClass
  {
    public ClientInfo clientInfo;
    public int ticketLifetime;
    public UserInfo user;
  }
}

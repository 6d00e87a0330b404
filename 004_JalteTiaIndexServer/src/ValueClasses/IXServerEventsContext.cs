/*
 * Holds a client info object, a user and a url for one server event context.
 */
namespace JalteTia.IndexServer
{
  public class IXServerEventsContext : ValueClass
  {
    public ClientInfo ci;
    public string url;
    public UserInfo user;
  }
}

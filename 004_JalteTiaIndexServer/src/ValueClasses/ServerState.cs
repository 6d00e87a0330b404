/*
 * Reports a server action as a string, an int actionId and a subKey.
 */
namespace JalteTia.IndexServer
{
  public class ServerState : ValueClass
  {
    public string action;
    public int actionId;
    public int subKey;
  }
}

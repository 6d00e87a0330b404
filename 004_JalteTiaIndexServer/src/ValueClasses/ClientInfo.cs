/*
 * Holds client settings as strings plus one int options field, all unset until they are assigned.
 */
namespace JalteTia.IndexServer
{
  public class ClientInfo : ValueClass
  {
    public string callId;
    public string country;
    public string language;
    public int options;
    public string ticket;
    public string timeZone;
  }
}

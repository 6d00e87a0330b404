/*
 * Holds channelId, ticket and userId, all as strings.
 */
namespace JalteTia.IndexServer
{
  public class EventBusParams : ValueClass
  {
    public string channelId;
    public string ticket;
    public string userId;
  }
}

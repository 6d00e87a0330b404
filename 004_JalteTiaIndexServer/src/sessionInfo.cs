namespace JalteTia.IndexServer
{
  /// <summary>
  /// Fields follow the ValueClass base data on the wire, in declaration order.
  /// </summary>
  public class SessionInfo : ValueClass
  {

    /// <summary>Remote computer the session client is started from.</summary>
    public string clientComputer;

    /// <summary>User id of the user that logged in and started the session.</summary>
    public int userId;

    /// <summary>Remaining seconds until the session timeout (60 days = 5184000 seconds).</summary>
    public int validSeconds;
  }
}

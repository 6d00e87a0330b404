namespace JalteTia.IndexServer
{
  /// <summary>
  /// All three fields are sent as ints in this order.
  /// </summary>
  public class ReplSetNameC
  {

    /// <summary>short description.</summary>
    public int lnDesc;

    /// <summary>name.</summary>
    public int lnName;

    /// <summary>timestamp of name change.</summary>
    public int lnTStamp;
  }
}

/*
 * Holds one int field, lnAction, zero until set.
 */
namespace JalteTia.IndexServer
{
  public class ServerStateC
  {
    public int lnAction;
  }
}

/*
 * Holds two int fields, lnDesc and lnName, zero by default.
 */
namespace JalteTia.IndexServer
{
  public class ReminderDataC
  {
    public int lnDesc;
    public int lnName;
  }
}

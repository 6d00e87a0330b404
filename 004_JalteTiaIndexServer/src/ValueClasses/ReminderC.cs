/*
 * Adds nothing to ReminderDataC, inheriting lnDesc and lnName.
 */
namespace JalteTia.IndexServer
{
  public class ReminderC : ReminderDataC
  {
  }
}

/*
 * Adds nothing, so it exposes exactly the int fields of ActivityDataC.
 */
namespace JalteTia.IndexServer
{
  public class ActivityC : ActivityDataC
  {
  }
}

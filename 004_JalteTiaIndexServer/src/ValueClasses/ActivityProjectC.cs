/*
 * Adds nothing, exposing only lnOptValue and lnProject, which it inherits.
 */
namespace JalteTia.IndexServer
{
  public class ActivityProjectC : ActivityProjectDataC
  {
  }
}

/*
 * Adds nothing, exposing only lnMemo inherited from AlertDataC.
 */
namespace JalteTia.IndexServer
{
  public class AlertC : AlertDataC
  {
  }
}

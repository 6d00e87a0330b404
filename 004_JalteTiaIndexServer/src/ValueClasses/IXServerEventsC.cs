/*
 * Declares no members, so an instance carries no data of its own.
 */
namespace JalteTia.IndexServer
{
  public class IXServerEventsC
  {
  }
}

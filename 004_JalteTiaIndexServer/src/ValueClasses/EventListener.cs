/*
 * Holds an array of EventFilter objects.
 */
namespace JalteTia.IndexServer
{
  public class EventListener : ValueClass
  {
    public EventFilter[] filters;
  }
}

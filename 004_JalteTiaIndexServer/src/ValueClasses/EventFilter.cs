/*
 * Repeats Event's busId, type, param1 and param2 fields, with the same types.
 */
namespace JalteTia.IndexServer
{
  public class EventFilter : ValueClass
  {
    public long busId;
    public long param1;
    public string param2;
    public long type;
  }
}

/*
 * Holds one event: bus, sender and type as longs, two parameters, raw data bytes and an Any.
 */
namespace JalteTia.IndexServer
{
  public class Event : ValueClass
  {
    public string acl;
    public Any any;
    public long busId;
    public byte[] data;
    public long id;
    public long param1;
    public string param2;
    public long senderId;
    public long type;
  }
}

/*
 * Holds a string key and value, streamed after the ValueClass base fields.
 */
namespace JalteTia.IndexServer
{
  public class KeyValue : ValueClass
  {
    public string key;
    public string value;
  }
}

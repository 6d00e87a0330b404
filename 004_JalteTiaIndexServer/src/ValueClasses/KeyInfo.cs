/*
 * Holds a key's int id and its name string, 0 and null by default.
 */
namespace JalteTia.IndexServer
{
  public class KeyInfo : ValueClass
  {
    public int id;
    public string name;
  }
}

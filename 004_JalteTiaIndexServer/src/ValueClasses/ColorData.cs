/*
 * Holds one colour entry, with its RGB value stored as a single int.
 */
namespace JalteTia.IndexServer
{
  public class ColorData : ValueClass
  {
    public bool deleted;
    public string guid;
    public int id;
    public string name;
    public int RGB;
    public string TStamp;
  }
}

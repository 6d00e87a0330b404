/*
 * Holds one flag, addToFulltext, false on a new instance.
 */
namespace JalteTia.IndexServer
{
  public class ProcessFulltext : ValueClass
  {
    public bool addToFulltext;
  }
}

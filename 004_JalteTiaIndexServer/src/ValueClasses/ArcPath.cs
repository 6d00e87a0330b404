/*
 * Holds a path both as an IdName array and as one string.
 */
namespace JalteTia.IndexServer
{
  public class ArcPath : ValueClass
  {
    public IdName[] path;
    public string pathAsString;
  }
}

/*
 * Holds int flags, an int source and a knowlegeMapUrl string.
 */
namespace JalteTia.IndexServer
{
  public class FulltextConfig : ValueClass
  {
    public int flags;
    public string knowlegeMapUrl;
    public int source;
  }
}

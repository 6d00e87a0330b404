/*
 * Holds a single search term string.
 */
namespace JalteTia.IndexServer
{
  public class FindByFulltext : ValueClass
  {
    public string term;
  }
}

/*
 * Holds a single long bset value, zero when newly built.
 */
namespace JalteTia.IndexServer
{
  public class SearchModeZ : ValueClass
  {
    public long bset;
  }
}

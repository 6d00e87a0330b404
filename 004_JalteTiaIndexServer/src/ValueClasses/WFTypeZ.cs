/*
 * A ValueClass subtype carrying a single long field named bset.
 */
namespace JalteTia.IndexServer
{
  public class WFTypeZ : ValueClass
  {
    public long bset;
  }
}

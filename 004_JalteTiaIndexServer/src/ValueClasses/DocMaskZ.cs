/*
 * Holds a single long named bset, the same shape EditInfoZ uses for its bits.
 */
namespace JalteTia.IndexServer
{
  public class DocMaskZ : ValueClass
  {
    public long bset;
  }
}

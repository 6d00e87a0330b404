/*
 * Holds a long bset; the parameterless constructor leaves it 0, the other copies its argument, so
 * new SordZ(-1) has all 64 bits set.
 */
namespace JalteTia.IndexServer
{
  public class SordZ : ValueClass
  {
    public long bset;

    public SordZ()
    {
    }

    public SordZ(long bset)
    {
      this.bset = bset;
    }
  }
}

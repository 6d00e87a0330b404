/*
 * Wraps a single long, v, and unlike the Z classes it does not derive from ValueClass.
 */
namespace JalteTia.IndexServer
{
  public class Bitset
  {
    public long v;
  }
}

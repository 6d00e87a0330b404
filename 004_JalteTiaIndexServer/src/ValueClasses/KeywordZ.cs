/*
 * Wraps one long bset field, zero on a new instance.
 */
namespace JalteTia.IndexServer
{
  public class KeywordZ : ValueClass
  {
    public long bset;
  }
}

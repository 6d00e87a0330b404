/*
 * Wraps one long bset field, zero on a new instance.
 */
namespace JalteTia.IndexServer
{
  public class WFNodeZ : ValueClass
  {
    public long bset;
  }
}

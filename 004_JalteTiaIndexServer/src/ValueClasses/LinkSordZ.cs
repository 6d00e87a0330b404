/*
 * Holds a single long bset value, zero when newly built.
 */
namespace JalteTia.IndexServer
{
  public class LinkSordZ : ValueClass
  {
    public long bset;
  }
}

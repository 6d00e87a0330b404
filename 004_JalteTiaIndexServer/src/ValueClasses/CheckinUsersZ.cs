/*
 * Holds a single long named bset, the same shape EditInfoZ uses for its bits.
 */
namespace JalteTia.IndexServer
{
  public class CheckinUsersZ : ValueClass
  {
    public long bset;
  }
}

/*
 * Wraps one long bset field, zero on a new instance.
 */
namespace JalteTia.IndexServer
{
  public class UserTaskSortOrderZ : ValueClass
  {
    public long bset;
  }
}

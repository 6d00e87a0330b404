/*
 * Offers three shared LockZ objects with bset 0, 1 and 2; a write to any of them is seen by every
 * reader of that field.
 */
namespace JalteTia.IndexServer
{
  public class LockC
  {
    public static readonly LockZ NO = new LockZ { bset = 0 };
    public static readonly LockZ YES = new LockZ { bset = 1 };
    public static readonly LockZ IF_FREE = new LockZ { bset = 2 };
  }
}

/*
 * Holds a single long bset value, zero on a new instance.
 */
namespace JalteTia.IndexServer
{
  public class NoteZ : ValueClass
  {
    public long bset;
  }
}

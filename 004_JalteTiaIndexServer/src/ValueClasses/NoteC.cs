/*
 * Adds nothing to NoteDataC, inheriting its four int fields unchanged.
 */
namespace JalteTia.IndexServer
{
  public class NoteC : NoteDataC
  {
  }
}

/*
 * Wraps one long bset field and, unlike its siblings, derives from no base class.
 */
namespace JalteTia.IndexServer
{
  public class NoteTemplateZ
  {
    public long bset;
  }
}

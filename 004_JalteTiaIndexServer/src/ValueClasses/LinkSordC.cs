/*
 * Carries one LinkSordZ field named NOTHING, null unless assigned.
 */
namespace JalteTia.IndexServer
{
  public class LinkSordC
  {
    public LinkSordZ NOTHING;
  }
}

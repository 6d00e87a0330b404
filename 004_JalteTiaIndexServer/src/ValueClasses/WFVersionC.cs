/*
 * A plain class of two int fields, with no base type.
 */
namespace JalteTia.IndexServer
{
  public class WFVersionC
  {
    public int lnComment;
    public int lnVersion;
  }
}

/*
 * Holds ln ints for the comment, ext and version fields of DocVersion.
 */
namespace JalteTia.IndexServer
{
  public class DocVersionC
  {
    public int lnComment;
    public int lnExt;
    public int lnVersion;
  }
}

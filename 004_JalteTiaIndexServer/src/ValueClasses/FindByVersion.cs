/*
 * Holds version comment, MD5 and number strings, and a workVersionOnly flag.
 */
namespace JalteTia.IndexServer
{
  public class FindByVersion : ValueClass
  {
    public string versionComment;
    public string versionMD5;
    public string versionNumber;
    public bool workVersionOnly;
  }
}

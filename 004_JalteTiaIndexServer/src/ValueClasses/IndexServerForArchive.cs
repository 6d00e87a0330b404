/*
 * Names an archive with arcName and gives its index server url as a string.
 */
namespace JalteTia.IndexServer
{
  public class IndexServerForArchive : ValueClass
  {
    public string arcName;
    public string url;
  }
}
